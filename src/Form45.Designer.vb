<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form45
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form45))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.OpenFD2 = New System.Windows.Forms.OpenFileDialog()
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExcelBekle = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SablonlarBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.EskiVTDataSet = New BeldaZa.EskiVTDataSet()
        Me.SablonlarDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SiniflarBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SiniflarDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OgretmenlerDataGridView = New System.Windows.Forms.DataGridView()
        Me.OgretmenlerBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Gonderen_adlariBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.SmsdataDataSet = New BeldaZa.smsdataDataSet()
        Me.Diger_kisilerBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.SiniflarTableAdapter1 = New BeldaZa.smsdataDataSetTableAdapters.SiniflarTableAdapter()
        Me.SablonlarTableAdapter1 = New BeldaZa.smsdataDataSetTableAdapters.sablonlarTableAdapter()
        Me.OgretmenlerTableAdapter1 = New BeldaZa.smsdataDataSetTableAdapters.ogretmenlerTableAdapter()
        Me.Gonderim_gecmisiBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.GruplarBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.SablonlarBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.OgretmenlerBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.OgrencilerBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.KurumBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.Kullanici_bilgileriBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.OgrencilerTableAdapter1 = New BeldaZa.smsdataDataSetTableAdapters.OgrencilerTableAdapter()
        Me.KurumTableAdapter1 = New BeldaZa.smsdataDataSetTableAdapters.kurumTableAdapter()
        Me.Kullanici_bilgileriTableAdapter1 = New BeldaZa.smsdataDataSetTableAdapters.kullanici_bilgileriTableAdapter()
        Me.BranslarBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.BranslarTableAdapter1 = New BeldaZa.smsdataDataSetTableAdapters.branslarTableAdapter()
        Me.GruplarTableAdapter1 = New BeldaZa.smsdataDataSetTableAdapters.gruplarTableAdapter()
        Me.Gonderim_gecmisiTableAdapter1 = New BeldaZa.smsdataDataSetTableAdapters.gonderim_gecmisiTableAdapter()
        Me.Gonderen_adlariTableAdapter1 = New BeldaZa.smsdataDataSetTableAdapters.gonderen_adlariTableAdapter()
        Me.Diger_kisilerTableAdapter1 = New BeldaZa.smsdataDataSetTableAdapters.diger_kisilerTableAdapter()
        Me.TableAdapterManager1 = New BeldaZa.smsdataDataSetTableAdapters.TableAdapterManager()
        Me.OgrencilerDataGridView = New System.Windows.Forms.DataGridView()
        Me.OgrencilerBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BranslarDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BranslarBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SiniflarTableAdapter = New BeldaZa.EskiVTDataSetTableAdapters.SiniflarTableAdapter()
        Me.SablonlarTableAdapter = New BeldaZa.EskiVTDataSetTableAdapters.sablonlarTableAdapter()
        Me.OgretmenlerTableAdapter = New BeldaZa.EskiVTDataSetTableAdapters.ogretmenlerTableAdapter()
        Me.OgrencilerTableAdapter = New BeldaZa.EskiVTDataSetTableAdapters.OgrencilerTableAdapter()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Diger_kisilerDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Diger_kisilerBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.KurumTableAdapter = New BeldaZa.EskiVTDataSetTableAdapters.kurumTableAdapter()
        Me.Kullanici_bilgileriTableAdapter = New BeldaZa.EskiVTDataSetTableAdapters.kullanici_bilgileriTableAdapter()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.GruplarTableAdapter = New BeldaZa.EskiVTDataSetTableAdapters.gruplarTableAdapter()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.VeriyoluTextBox = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Gonderim_gecmisiTableAdapter = New BeldaZa.EskiVTDataSetTableAdapters.gonderim_gecmisiTableAdapter()
        Me.Gonderen_adlariTableAdapter = New BeldaZa.EskiVTDataSetTableAdapters.gonderen_adlariTableAdapter()
        Me.Diger_kisilerTableAdapter = New BeldaZa.EskiVTDataSetTableAdapters.diger_kisilerTableAdapter()
        Me.TableAdapterManager = New BeldaZa.EskiVTDataSetTableAdapters.TableAdapterManager()
        Me.BranslarTableAdapter = New BeldaZa.EskiVTDataSetTableAdapters.branslarTableAdapter()
        Me.Gonderen_adlariBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Kullanici_bilgileriDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Kullanici_bilgileriBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KurumDataGridView = New System.Windows.Forms.DataGridView()
        Me.KurumBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Gonderim_gecmisiDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Gonderim_gecmisiBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Gonderen_adlariDataGridView = New System.Windows.Forms.DataGridView()
        Me.GruplarDataGridView = New System.Windows.Forms.DataGridView()
        Me.GruplarBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SiniflarBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.SablonlarBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EskiVTDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SablonlarDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SiniflarBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SiniflarDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OgretmenlerDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OgretmenlerBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Gonderen_adlariBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SmsdataDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Diger_kisilerBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Gonderim_gecmisiBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GruplarBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SablonlarBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OgretmenlerBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OgrencilerBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KurumBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kullanici_bilgileriBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BranslarBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OgrencilerDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OgrencilerBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BranslarDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BranslarBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Diger_kisilerDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Diger_kisilerBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.Gonderen_adlariBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kullanici_bilgileriDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kullanici_bilgileriBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KurumDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KurumBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Gonderim_gecmisiDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Gonderim_gecmisiBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Gonderen_adlariDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GruplarDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GruplarBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SiniflarBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OpenFD2
        '
        Me.OpenFD2.FileName = "OpenFileDialog1"
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.DataPropertyName = "sablon_adi"
        Me.DataGridViewTextBoxColumn41.HeaderText = "sablon_adi"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.DataPropertyName = "sablon_kodu"
        Me.DataGridViewTextBoxColumn40.HeaderText = "sablon_kodu"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        '
        'ExcelBekle
        '
        Me.ExcelBekle.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExcelBekle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ExcelBekle.Location = New System.Drawing.Point(172, 243)
        Me.ExcelBekle.Name = "ExcelBekle"
        Me.ExcelBekle.Size = New System.Drawing.Size(252, 76)
        Me.ExcelBekle.TabIndex = 435
        Me.ExcelBekle.Text = "Isleminiz Gerceklestiriliyor" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Lutfen Bekleyiniz..."
        Me.ExcelBekle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DataGridViewTextBoxColumn42
        '
        Me.DataGridViewTextBoxColumn42.DataPropertyName = "icerik"
        Me.DataGridViewTextBoxColumn42.HeaderText = "icerik"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        '
        'SablonlarBindingSource
        '
        Me.SablonlarBindingSource.DataMember = "sablonlar"
        Me.SablonlarBindingSource.DataSource = Me.EskiVTDataSet
        '
        'EskiVTDataSet
        '
        Me.EskiVTDataSet.DataSetName = "EskiVTDataSet"
        Me.EskiVTDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'SablonlarDataGridView
        '
        Me.SablonlarDataGridView.AllowUserToAddRows = False
        Me.SablonlarDataGridView.AutoGenerateColumns = False
        Me.SablonlarDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.SablonlarDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn40, Me.DataGridViewTextBoxColumn41, Me.DataGridViewTextBoxColumn42})
        Me.SablonlarDataGridView.DataSource = Me.SablonlarBindingSource
        Me.SablonlarDataGridView.Location = New System.Drawing.Point(893, 103)
        Me.SablonlarDataGridView.Name = "SablonlarDataGridView"
        Me.SablonlarDataGridView.Size = New System.Drawing.Size(63, 52)
        Me.SablonlarDataGridView.TabIndex = 439
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.DataPropertyName = "cep_telefonu"
        Me.DataGridViewTextBoxColumn39.HeaderText = "cep_telefonu"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        '
        'SiniflarBindingSource
        '
        Me.SiniflarBindingSource.DataMember = "Siniflar"
        Me.SiniflarBindingSource.DataSource = Me.EskiVTDataSet
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 131)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(575, 23)
        Me.Label2.TabIndex = 448
        Me.Label2.Text = "Eski Versiyonunuzda Bulunan Ogretmen Bilgileri"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.DataGridView1)
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Location = New System.Drawing.Point(12, 155)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(575, 336)
        Me.Panel2.TabIndex = 447
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.AllowUserToResizeColumns = False
        Me.DataGridView1.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridView1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5})
        Me.DataGridView1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DataGridView1.Location = New System.Drawing.Point(6, 26)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(560, 222)
        Me.DataGridView1.TabIndex = 219
        '
        'Column1
        '
        Me.Column1.HeaderText = "OGRENCI"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 140
        '
        'Column2
        '
        Me.Column2.HeaderText = "SINIFI"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column3
        '
        Me.Column3.HeaderText = "VELISI"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'Column4
        '
        Me.Column4.HeaderText = "OGR. CEP"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'Column5
        '
        Me.Column5.HeaderText = "VELI CEP"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button1.Image = My.Resources.Resources.kaydet
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(107, 277)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(359, 40)
        Me.Button1.TabIndex = 218
        Me.Button1.Text = "CEKILEN BILGILERI YENI VERSIYONA AKTAR"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn44
        '
        Me.DataGridViewTextBoxColumn44.DataPropertyName = "sinif_adi"
        Me.DataGridViewTextBoxColumn44.HeaderText = "sinif_adi"
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        '
        'DataGridViewTextBoxColumn43
        '
        Me.DataGridViewTextBoxColumn43.DataPropertyName = "sinif_kodu"
        Me.DataGridViewTextBoxColumn43.HeaderText = "sinif_kodu"
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        '
        'SiniflarDataGridView
        '
        Me.SiniflarDataGridView.AllowUserToAddRows = False
        Me.SiniflarDataGridView.AutoGenerateColumns = False
        Me.SiniflarDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.SiniflarDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn43, Me.DataGridViewTextBoxColumn44})
        Me.SiniflarDataGridView.DataSource = Me.SiniflarBindingSource
        Me.SiniflarDataGridView.Location = New System.Drawing.Point(790, 33)
        Me.SiniflarDataGridView.Name = "SiniflarDataGridView"
        Me.SiniflarDataGridView.Size = New System.Drawing.Size(56, 59)
        Me.SiniflarDataGridView.TabIndex = 441
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.DataPropertyName = "dogum_tarihi"
        Me.DataGridViewTextBoxColumn38.HeaderText = "dogum_tarihi"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.DataPropertyName = "bransi"
        Me.DataGridViewTextBoxColumn37.HeaderText = "bransi"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.DataPropertyName = "adi_soyadi"
        Me.DataGridViewTextBoxColumn36.HeaderText = "adi_soyadi"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.DataPropertyName = "ogrenci_cep"
        Me.DataGridViewTextBoxColumn30.HeaderText = "ogrenci_cep"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.DataPropertyName = "dogum_tarihi"
        Me.DataGridViewTextBoxColumn29.HeaderText = "dogum_tarihi"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.DataPropertyName = "sinif_adi"
        Me.DataGridViewTextBoxColumn28.HeaderText = "sinif_adi"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.DataPropertyName = "adi_soyadi"
        Me.DataGridViewTextBoxColumn27.HeaderText = "adi_soyadi"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.DataPropertyName = "ogrenci_kodu"
        Me.DataGridViewTextBoxColumn26.HeaderText = "ogrenci_kodu"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.DataPropertyName = "veli_adi_soyadi"
        Me.DataGridViewTextBoxColumn31.HeaderText = "veli_adi_soyadi"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.DataPropertyName = "yakinlik"
        Me.DataGridViewTextBoxColumn32.HeaderText = "yakinlik"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.DataPropertyName = "ogretmen_kodu"
        Me.DataGridViewTextBoxColumn35.HeaderText = "ogretmen_kodu"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        '
        'OgretmenlerDataGridView
        '
        Me.OgretmenlerDataGridView.AllowUserToAddRows = False
        Me.OgretmenlerDataGridView.AutoGenerateColumns = False
        Me.OgretmenlerDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.OgretmenlerDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn35, Me.DataGridViewTextBoxColumn36, Me.DataGridViewTextBoxColumn37, Me.DataGridViewTextBoxColumn38, Me.DataGridViewTextBoxColumn39})
        Me.OgretmenlerDataGridView.DataSource = Me.OgretmenlerBindingSource
        Me.OgretmenlerDataGridView.Location = New System.Drawing.Point(816, 97)
        Me.OgretmenlerDataGridView.Name = "OgretmenlerDataGridView"
        Me.OgretmenlerDataGridView.Size = New System.Drawing.Size(71, 57)
        Me.OgretmenlerDataGridView.TabIndex = 442
        '
        'OgretmenlerBindingSource
        '
        Me.OgretmenlerBindingSource.DataMember = "ogretmenler"
        Me.OgretmenlerBindingSource.DataSource = Me.EskiVTDataSet
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.DataPropertyName = "veli_cep"
        Me.DataGridViewTextBoxColumn34.HeaderText = "veli_cep"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.DataPropertyName = "veli_dogum_tarihi"
        Me.DataGridViewTextBoxColumn33.HeaderText = "veli_dogum_tarihi"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        '
        'Gonderen_adlariBindingSource1
        '
        Me.Gonderen_adlariBindingSource1.DataMember = "gonderen_adlari"
        Me.Gonderen_adlariBindingSource1.DataSource = Me.SmsdataDataSet
        '
        'SmsdataDataSet
        '
        Me.SmsdataDataSet.DataSetName = "smsdataDataSet"
        Me.SmsdataDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Diger_kisilerBindingSource1
        '
        Me.Diger_kisilerBindingSource1.DataMember = "diger_kisiler"
        Me.Diger_kisilerBindingSource1.DataSource = Me.SmsdataDataSet
        '
        'SiniflarTableAdapter1
        '
        Me.SiniflarTableAdapter1.ClearBeforeFill = True
        '
        'SablonlarTableAdapter1
        '
        Me.SablonlarTableAdapter1.ClearBeforeFill = True
        '
        'OgretmenlerTableAdapter1
        '
        Me.OgretmenlerTableAdapter1.ClearBeforeFill = True
        '
        'Gonderim_gecmisiBindingSource1
        '
        Me.Gonderim_gecmisiBindingSource1.DataMember = "gonderim_gecmisi"
        Me.Gonderim_gecmisiBindingSource1.DataSource = Me.SmsdataDataSet
        '
        'GruplarBindingSource1
        '
        Me.GruplarBindingSource1.DataMember = "gruplar"
        Me.GruplarBindingSource1.DataSource = Me.SmsdataDataSet
        '
        'SablonlarBindingSource1
        '
        Me.SablonlarBindingSource1.DataMember = "sablonlar"
        Me.SablonlarBindingSource1.DataSource = Me.SmsdataDataSet
        '
        'OgretmenlerBindingSource1
        '
        Me.OgretmenlerBindingSource1.DataMember = "ogretmenler"
        Me.OgretmenlerBindingSource1.DataSource = Me.SmsdataDataSet
        '
        'OgrencilerBindingSource1
        '
        Me.OgrencilerBindingSource1.DataMember = "Ogrenciler"
        Me.OgrencilerBindingSource1.DataSource = Me.SmsdataDataSet
        '
        'KurumBindingSource1
        '
        Me.KurumBindingSource1.DataMember = "kurum"
        Me.KurumBindingSource1.DataSource = Me.SmsdataDataSet
        '
        'Kullanici_bilgileriBindingSource1
        '
        Me.Kullanici_bilgileriBindingSource1.DataMember = "kullanici_bilgileri"
        Me.Kullanici_bilgileriBindingSource1.DataSource = Me.SmsdataDataSet
        '
        'OgrencilerTableAdapter1
        '
        Me.OgrencilerTableAdapter1.ClearBeforeFill = True
        '
        'KurumTableAdapter1
        '
        Me.KurumTableAdapter1.ClearBeforeFill = True
        '
        'Kullanici_bilgileriTableAdapter1
        '
        Me.Kullanici_bilgileriTableAdapter1.ClearBeforeFill = True
        '
        'BranslarBindingSource1
        '
        Me.BranslarBindingSource1.DataMember = "branslar"
        Me.BranslarBindingSource1.DataSource = Me.SmsdataDataSet
        '
        'BranslarTableAdapter1
        '
        Me.BranslarTableAdapter1.ClearBeforeFill = True
        '
        'GruplarTableAdapter1
        '
        Me.GruplarTableAdapter1.ClearBeforeFill = True
        '
        'Gonderim_gecmisiTableAdapter1
        '
        Me.Gonderim_gecmisiTableAdapter1.ClearBeforeFill = True
        '
        'Gonderen_adlariTableAdapter1
        '
        Me.Gonderen_adlariTableAdapter1.ClearBeforeFill = True
        '
        'Diger_kisilerTableAdapter1
        '
        Me.Diger_kisilerTableAdapter1.ClearBeforeFill = True
        '
        'TableAdapterManager1
        '
        Me.TableAdapterManager1.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager1.branslarTableAdapter = Me.BranslarTableAdapter1
        Me.TableAdapterManager1.diger_kisilerTableAdapter = Me.Diger_kisilerTableAdapter1
        Me.TableAdapterManager1.gonderen_adlariTableAdapter = Me.Gonderen_adlariTableAdapter1
        Me.TableAdapterManager1.gonderim_gecmisiTableAdapter = Me.Gonderim_gecmisiTableAdapter1
        Me.TableAdapterManager1.gruplarTableAdapter = Me.GruplarTableAdapter1
        Me.TableAdapterManager1.kullanici_bilgileriTableAdapter = Me.Kullanici_bilgileriTableAdapter1
        Me.TableAdapterManager1.kurumTableAdapter = Me.KurumTableAdapter1
        Me.TableAdapterManager1.OgrencilerTableAdapter = Me.OgrencilerTableAdapter1
        Me.TableAdapterManager1.ogretmenlerTableAdapter = Me.OgretmenlerTableAdapter1
        Me.TableAdapterManager1.sablonlarTableAdapter = Me.SablonlarTableAdapter1
        Me.TableAdapterManager1.SiniflarTableAdapter = Me.SiniflarTableAdapter1
        Me.TableAdapterManager1.UpdateOrder = BeldaZa.smsdataDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Me.TableAdapterManager1.yoklama_bilgiTableAdapter = Nothing
        Me.TableAdapterManager1.yoklama_eskiTableAdapter = Nothing
        '
        'OgrencilerDataGridView
        '
        Me.OgrencilerDataGridView.AllowUserToAddRows = False
        Me.OgrencilerDataGridView.AutoGenerateColumns = False
        Me.OgrencilerDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.OgrencilerDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn26, Me.DataGridViewTextBoxColumn27, Me.DataGridViewTextBoxColumn28, Me.DataGridViewTextBoxColumn29, Me.DataGridViewTextBoxColumn30, Me.DataGridViewTextBoxColumn31, Me.DataGridViewTextBoxColumn32, Me.DataGridViewTextBoxColumn33, Me.DataGridViewTextBoxColumn34})
        Me.OgrencilerDataGridView.DataSource = Me.OgrencilerBindingSource
        Me.OgrencilerDataGridView.Location = New System.Drawing.Point(647, 82)
        Me.OgrencilerDataGridView.Name = "OgrencilerDataGridView"
        Me.OgrencilerDataGridView.Size = New System.Drawing.Size(41, 62)
        Me.OgrencilerDataGridView.TabIndex = 444
        '
        'OgrencilerBindingSource
        '
        Me.OgrencilerBindingSource.DataMember = "Ogrenciler"
        Me.OgrencilerBindingSource.DataSource = Me.EskiVTDataSet
        '
        'BranslarDataGridView
        '
        Me.BranslarDataGridView.AllowUserToAddRows = False
        Me.BranslarDataGridView.AutoGenerateColumns = False
        Me.BranslarDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.BranslarDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2})
        Me.BranslarDataGridView.DataSource = Me.BranslarBindingSource
        Me.BranslarDataGridView.Location = New System.Drawing.Point(644, 31)
        Me.BranslarDataGridView.Name = "BranslarDataGridView"
        Me.BranslarDataGridView.Size = New System.Drawing.Size(85, 45)
        Me.BranslarDataGridView.TabIndex = 443
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "brans_kodu"
        Me.DataGridViewTextBoxColumn1.HeaderText = "brans_kodu"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "brans_adi"
        Me.DataGridViewTextBoxColumn2.HeaderText = "brans_adi"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'BranslarBindingSource
        '
        Me.BranslarBindingSource.DataMember = "branslar"
        Me.BranslarBindingSource.DataSource = Me.EskiVTDataSet
        '
        'SiniflarTableAdapter
        '
        Me.SiniflarTableAdapter.ClearBeforeFill = True
        '
        'SablonlarTableAdapter
        '
        Me.SablonlarTableAdapter.ClearBeforeFill = True
        '
        'OgretmenlerTableAdapter
        '
        Me.OgretmenlerTableAdapter.ClearBeforeFill = True
        '
        'OgrencilerTableAdapter
        '
        Me.OgrencilerTableAdapter.ClearBeforeFill = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "dogum_tarihi"
        Me.DataGridViewTextBoxColumn5.HeaderText = "dogum_tarihi"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "kisi_adi"
        Me.DataGridViewTextBoxColumn4.HeaderText = "kisi_adi"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "kisi_kodu"
        Me.DataGridViewTextBoxColumn3.HeaderText = "kisi_kodu"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'Diger_kisilerDataGridView
        '
        Me.Diger_kisilerDataGridView.AllowUserToAddRows = False
        Me.Diger_kisilerDataGridView.AutoGenerateColumns = False
        Me.Diger_kisilerDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Diger_kisilerDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7})
        Me.Diger_kisilerDataGridView.DataSource = Me.Diger_kisilerBindingSource
        Me.Diger_kisilerDataGridView.Location = New System.Drawing.Point(852, 31)
        Me.Diger_kisilerDataGridView.Name = "Diger_kisilerDataGridView"
        Me.Diger_kisilerDataGridView.Size = New System.Drawing.Size(78, 71)
        Me.Diger_kisilerDataGridView.TabIndex = 445
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "cep_telefonu"
        Me.DataGridViewTextBoxColumn6.HeaderText = "cep_telefonu"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "grubu"
        Me.DataGridViewTextBoxColumn7.HeaderText = "grubu"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        'Diger_kisilerBindingSource
        '
        Me.Diger_kisilerBindingSource.DataMember = "diger_kisiler"
        Me.Diger_kisilerBindingSource.DataSource = Me.EskiVTDataSet
        '
        'KurumTableAdapter
        '
        Me.KurumTableAdapter.ClearBeforeFill = True
        '
        'Kullanici_bilgileriTableAdapter
        '
        Me.Kullanici_bilgileriTableAdapter.ClearBeforeFill = True
        '
        'Button9
        '
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button9.Image = My.Resources.Resources.oksag
        Me.Button9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button9.Location = New System.Drawing.Point(198, 50)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(177, 36)
        Me.Button9.TabIndex = 218
        Me.Button9.Text = "BILGILERI CEK"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'GruplarTableAdapter
        '
        Me.GruplarTableAdapter.ClearBeforeFill = True
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel4.BackgroundImage = CType(resources.GetObject("Panel4.BackgroundImage"), System.Drawing.Image)
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Button9)
        Me.Panel4.Controls.Add(Me.VeriyoluTextBox)
        Me.Panel4.Controls.Add(Me.Button3)
        Me.Panel4.Location = New System.Drawing.Point(12, 33)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(575, 95)
        Me.Panel4.TabIndex = 433
        '
        'VeriyoluTextBox
        '
        Me.VeriyoluTextBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.VeriyoluTextBox.Location = New System.Drawing.Point(41, 22)
        Me.VeriyoluTextBox.MaxLength = 255
        Me.VeriyoluTextBox.Name = "VeriyoluTextBox"
        Me.VeriyoluTextBox.Size = New System.Drawing.Size(409, 20)
        Me.VeriyoluTextBox.TabIndex = 217
        '
        'Button3
        '
        Me.Button3.Image = My.Resources.Resources.bul
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(456, 20)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 24)
        Me.Button3.TabIndex = 216
        Me.Button3.Text = "       Gozat"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label10.Location = New System.Drawing.Point(12, 9)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(575, 23)
        Me.Label10.TabIndex = 434
        Me.Label10.Text = "Eski Versiyonunuzun Veritabanini (smsdata.MDB) Bulun"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Gonderim_gecmisiTableAdapter
        '
        Me.Gonderim_gecmisiTableAdapter.ClearBeforeFill = True
        '
        'Gonderen_adlariTableAdapter
        '
        Me.Gonderen_adlariTableAdapter.ClearBeforeFill = True
        '
        'Diger_kisilerTableAdapter
        '
        Me.Diger_kisilerTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.branslarTableAdapter = Me.BranslarTableAdapter
        Me.TableAdapterManager.diger_kisilerTableAdapter = Me.Diger_kisilerTableAdapter
        Me.TableAdapterManager.gonderen_adlariTableAdapter = Me.Gonderen_adlariTableAdapter
        Me.TableAdapterManager.gonderim_gecmisiTableAdapter = Me.Gonderim_gecmisiTableAdapter
        Me.TableAdapterManager.gruplarTableAdapter = Me.GruplarTableAdapter
        Me.TableAdapterManager.kullanici_bilgileriTableAdapter = Me.Kullanici_bilgileriTableAdapter
        Me.TableAdapterManager.kurumTableAdapter = Me.KurumTableAdapter
        Me.TableAdapterManager.OgrencilerTableAdapter = Me.OgrencilerTableAdapter
        Me.TableAdapterManager.ogretmenlerTableAdapter = Me.OgretmenlerTableAdapter
        Me.TableAdapterManager.sablonlarTableAdapter = Me.SablonlarTableAdapter
        Me.TableAdapterManager.SiniflarTableAdapter = Me.SiniflarTableAdapter
        Me.TableAdapterManager.UpdateOrder = BeldaZa.EskiVTDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        '
        'BranslarTableAdapter
        '
        Me.BranslarTableAdapter.ClearBeforeFill = True
        '
        'Gonderen_adlariBindingSource
        '
        Me.Gonderen_adlariBindingSource.DataMember = "gonderen_adlari"
        Me.Gonderen_adlariBindingSource.DataSource = Me.EskiVTDataSet
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "gonderen_adi"
        Me.DataGridViewTextBoxColumn20.HeaderText = "gonderen_adi"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "musteri_kodu"
        Me.DataGridViewTextBoxColumn19.HeaderText = "musteri_kodu"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "sifre"
        Me.DataGridViewTextBoxColumn18.HeaderText = "sifre"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "kullanici_adi"
        Me.DataGridViewTextBoxColumn17.HeaderText = "kullanici_adi"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        '
        'Kullanici_bilgileriDataGridView
        '
        Me.Kullanici_bilgileriDataGridView.AllowUserToAddRows = False
        Me.Kullanici_bilgileriDataGridView.AutoGenerateColumns = False
        Me.Kullanici_bilgileriDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Kullanici_bilgileriDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn18, Me.DataGridViewTextBoxColumn19, Me.DataGridViewTextBoxColumn20, Me.DataGridViewTextBoxColumn21, Me.DataGridViewTextBoxColumn22})
        Me.Kullanici_bilgileriDataGridView.DataSource = Me.Kullanici_bilgileriBindingSource
        Me.Kullanici_bilgileriDataGridView.Location = New System.Drawing.Point(962, 101)
        Me.Kullanici_bilgileriDataGridView.Name = "Kullanici_bilgileriDataGridView"
        Me.Kullanici_bilgileriDataGridView.Size = New System.Drawing.Size(61, 58)
        Me.Kullanici_bilgileriDataGridView.TabIndex = 446
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "e_okul_kullanici_adi"
        Me.DataGridViewTextBoxColumn21.HeaderText = "e_okul_kullanici_adi"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "e_okul_sifre"
        Me.DataGridViewTextBoxColumn22.HeaderText = "e_okul_sifre"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        '
        'Kullanici_bilgileriBindingSource
        '
        Me.Kullanici_bilgileriBindingSource.DataMember = "kullanici_bilgileri"
        Me.Kullanici_bilgileriBindingSource.DataSource = Me.EskiVTDataSet
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.DataPropertyName = "sifre"
        Me.DataGridViewTextBoxColumn25.HeaderText = "sifre"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.DataPropertyName = "bilgi"
        Me.DataGridViewTextBoxColumn24.HeaderText = "bilgi"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "kod"
        Me.DataGridViewTextBoxColumn23.HeaderText = "kod"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        '
        'KurumDataGridView
        '
        Me.KurumDataGridView.AllowUserToAddRows = False
        Me.KurumDataGridView.AutoGenerateColumns = False
        Me.KurumDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.KurumDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn23, Me.DataGridViewTextBoxColumn24, Me.DataGridViewTextBoxColumn25})
        Me.KurumDataGridView.DataSource = Me.KurumBindingSource
        Me.KurumDataGridView.Location = New System.Drawing.Point(735, 33)
        Me.KurumDataGridView.Name = "KurumDataGridView"
        Me.KurumDataGridView.Size = New System.Drawing.Size(49, 51)
        Me.KurumDataGridView.TabIndex = 437
        '
        'KurumBindingSource
        '
        Me.KurumBindingSource.DataMember = "kurum"
        Me.KurumBindingSource.DataSource = Me.EskiVTDataSet
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "grup_adi"
        Me.DataGridViewTextBoxColumn16.HeaderText = "grup_adi"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "grup_kodu"
        Me.DataGridViewTextBoxColumn15.HeaderText = "grup_kodu"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "gecmis_kodu"
        Me.DataGridViewTextBoxColumn9.HeaderText = "gecmis_kodu"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'Gonderim_gecmisiDataGridView
        '
        Me.Gonderim_gecmisiDataGridView.AllowUserToAddRows = False
        Me.Gonderim_gecmisiDataGridView.AutoGenerateColumns = False
        Me.Gonderim_gecmisiDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Gonderim_gecmisiDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14})
        Me.Gonderim_gecmisiDataGridView.DataSource = Me.Gonderim_gecmisiBindingSource
        Me.Gonderim_gecmisiDataGridView.Location = New System.Drawing.Point(750, 90)
        Me.Gonderim_gecmisiDataGridView.Name = "Gonderim_gecmisiDataGridView"
        Me.Gonderim_gecmisiDataGridView.Size = New System.Drawing.Size(60, 69)
        Me.Gonderim_gecmisiDataGridView.TabIndex = 436
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "gonderim_tarihi"
        Me.DataGridViewTextBoxColumn10.HeaderText = "gonderim_tarihi"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "gonderim_saati"
        Me.DataGridViewTextBoxColumn11.HeaderText = "gonderim_saati"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "gonderim_grubu"
        Me.DataGridViewTextBoxColumn12.HeaderText = "gonderim_grubu"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "sms_id"
        Me.DataGridViewTextBoxColumn13.HeaderText = "sms_id"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "kisi_sayisi"
        Me.DataGridViewTextBoxColumn14.HeaderText = "kisi_sayisi"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        '
        'Gonderim_gecmisiBindingSource
        '
        Me.Gonderim_gecmisiBindingSource.DataMember = "gonderim_gecmisi"
        Me.Gonderim_gecmisiBindingSource.DataSource = Me.EskiVTDataSet
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "gonderen_adi"
        Me.DataGridViewTextBoxColumn8.HeaderText = "gonderen_adi"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'Gonderen_adlariDataGridView
        '
        Me.Gonderen_adlariDataGridView.AllowUserToAddRows = False
        Me.Gonderen_adlariDataGridView.AutoGenerateColumns = False
        Me.Gonderen_adlariDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Gonderen_adlariDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn8})
        Me.Gonderen_adlariDataGridView.DataSource = Me.Gonderen_adlariBindingSource
        Me.Gonderen_adlariDataGridView.Location = New System.Drawing.Point(694, 84)
        Me.Gonderen_adlariDataGridView.Name = "Gonderen_adlariDataGridView"
        Me.Gonderen_adlariDataGridView.Size = New System.Drawing.Size(50, 75)
        Me.Gonderen_adlariDataGridView.TabIndex = 438
        '
        'GruplarDataGridView
        '
        Me.GruplarDataGridView.AllowUserToAddRows = False
        Me.GruplarDataGridView.AutoGenerateColumns = False
        Me.GruplarDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GruplarDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16})
        Me.GruplarDataGridView.DataSource = Me.GruplarBindingSource
        Me.GruplarDataGridView.Location = New System.Drawing.Point(936, 36)
        Me.GruplarDataGridView.Name = "GruplarDataGridView"
        Me.GruplarDataGridView.Size = New System.Drawing.Size(53, 56)
        Me.GruplarDataGridView.TabIndex = 440
        '
        'GruplarBindingSource
        '
        Me.GruplarBindingSource.DataMember = "gruplar"
        Me.GruplarBindingSource.DataSource = Me.EskiVTDataSet
        '
        'SiniflarBindingSource1
        '
        Me.SiniflarBindingSource1.DataMember = "Siniflar"
        Me.SiniflarBindingSource1.DataSource = Me.SmsdataDataSet
        '
        'Form45
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(601, 503)
        Me.Controls.Add(Me.ExcelBekle)
        Me.Controls.Add(Me.SablonlarDataGridView)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.SiniflarDataGridView)
        Me.Controls.Add(Me.OgretmenlerDataGridView)
        Me.Controls.Add(Me.OgrencilerDataGridView)
        Me.Controls.Add(Me.BranslarDataGridView)
        Me.Controls.Add(Me.Diger_kisilerDataGridView)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Kullanici_bilgileriDataGridView)
        Me.Controls.Add(Me.KurumDataGridView)
        Me.Controls.Add(Me.Gonderim_gecmisiDataGridView)
        Me.Controls.Add(Me.Gonderen_adlariDataGridView)
        Me.Controls.Add(Me.GruplarDataGridView)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form45"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Eski Versiyondan Veri Cekme"
        CType(Me.SablonlarBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EskiVTDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SablonlarDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SiniflarBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SiniflarDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OgretmenlerDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OgretmenlerBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Gonderen_adlariBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SmsdataDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Diger_kisilerBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Gonderim_gecmisiBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GruplarBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SablonlarBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OgretmenlerBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OgrencilerBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KurumBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kullanici_bilgileriBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BranslarBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OgrencilerDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OgrencilerBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BranslarDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BranslarBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Diger_kisilerDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Diger_kisilerBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.Gonderen_adlariBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kullanici_bilgileriDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kullanici_bilgileriBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KurumDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KurumBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Gonderim_gecmisiDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Gonderim_gecmisiBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Gonderen_adlariDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GruplarDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GruplarBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SiniflarBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OpenFD2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents DataGridViewTextBoxColumn41 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExcelBekle As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn42 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SablonlarBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents EskiVTDataSet As BeldaZa.EskiVTDataSet
    Friend WithEvents SablonlarDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn39 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SiniflarBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn44 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn43 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SiniflarDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn38 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn37 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn36 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn35 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OgretmenlerDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents OgretmenlerBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataGridViewTextBoxColumn34 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Gonderen_adlariBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents SmsdataDataSet As BeldaZa.smsdataDataSet
    Friend WithEvents Diger_kisilerBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents SiniflarTableAdapter1 As BeldaZa.smsdataDataSetTableAdapters.SiniflarTableAdapter
    Friend WithEvents SablonlarTableAdapter1 As BeldaZa.smsdataDataSetTableAdapters.sablonlarTableAdapter
    Friend WithEvents OgretmenlerTableAdapter1 As BeldaZa.smsdataDataSetTableAdapters.ogretmenlerTableAdapter
    Friend WithEvents Gonderim_gecmisiBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents GruplarBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents SablonlarBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents OgretmenlerBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents OgrencilerBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents KurumBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents Kullanici_bilgileriBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents OgrencilerTableAdapter1 As BeldaZa.smsdataDataSetTableAdapters.OgrencilerTableAdapter
    Friend WithEvents KurumTableAdapter1 As BeldaZa.smsdataDataSetTableAdapters.kurumTableAdapter
    Friend WithEvents Kullanici_bilgileriTableAdapter1 As BeldaZa.smsdataDataSetTableAdapters.kullanici_bilgileriTableAdapter
    Friend WithEvents BranslarBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents BranslarTableAdapter1 As BeldaZa.smsdataDataSetTableAdapters.branslarTableAdapter
    Friend WithEvents GruplarTableAdapter1 As BeldaZa.smsdataDataSetTableAdapters.gruplarTableAdapter
    Friend WithEvents Gonderim_gecmisiTableAdapter1 As BeldaZa.smsdataDataSetTableAdapters.gonderim_gecmisiTableAdapter
    Friend WithEvents Gonderen_adlariTableAdapter1 As BeldaZa.smsdataDataSetTableAdapters.gonderen_adlariTableAdapter
    Friend WithEvents Diger_kisilerTableAdapter1 As BeldaZa.smsdataDataSetTableAdapters.diger_kisilerTableAdapter
    Friend WithEvents TableAdapterManager1 As BeldaZa.smsdataDataSetTableAdapters.TableAdapterManager
    Friend WithEvents OgrencilerDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents OgrencilerBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents BranslarDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BranslarBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SiniflarTableAdapter As BeldaZa.EskiVTDataSetTableAdapters.SiniflarTableAdapter
    Friend WithEvents SablonlarTableAdapter As BeldaZa.EskiVTDataSetTableAdapters.sablonlarTableAdapter
    Friend WithEvents OgretmenlerTableAdapter As BeldaZa.EskiVTDataSetTableAdapters.ogretmenlerTableAdapter
    Friend WithEvents OgrencilerTableAdapter As BeldaZa.EskiVTDataSetTableAdapters.OgrencilerTableAdapter
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Diger_kisilerDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Diger_kisilerBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents KurumTableAdapter As BeldaZa.EskiVTDataSetTableAdapters.kurumTableAdapter
    Friend WithEvents Kullanici_bilgileriTableAdapter As BeldaZa.EskiVTDataSetTableAdapters.kullanici_bilgileriTableAdapter
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents GruplarTableAdapter As BeldaZa.EskiVTDataSetTableAdapters.gruplarTableAdapter
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents VeriyoluTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Gonderim_gecmisiTableAdapter As BeldaZa.EskiVTDataSetTableAdapters.gonderim_gecmisiTableAdapter
    Friend WithEvents Gonderen_adlariTableAdapter As BeldaZa.EskiVTDataSetTableAdapters.gonderen_adlariTableAdapter
    Friend WithEvents Diger_kisilerTableAdapter As BeldaZa.EskiVTDataSetTableAdapters.diger_kisilerTableAdapter
    Friend WithEvents TableAdapterManager As BeldaZa.EskiVTDataSetTableAdapters.TableAdapterManager
    Friend WithEvents BranslarTableAdapter As BeldaZa.EskiVTDataSetTableAdapters.branslarTableAdapter
    Friend WithEvents Gonderen_adlariBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Kullanici_bilgileriDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Kullanici_bilgileriBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KurumDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents KurumBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Gonderim_gecmisiDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Gonderim_gecmisiBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Gonderen_adlariDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents GruplarDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents GruplarBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SiniflarBindingSource1 As System.Windows.Forms.BindingSource
End Class
