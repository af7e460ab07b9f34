Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.KurumDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KurumBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SmsdataDataSet = New BeldaZa.smsdataDataSet()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.ExcelBekle = New System.Windows.Forms.Label()
        Me.KurumTableAdapter = New BeldaZa.smsdataDataSetTableAdapters.kurumTableAdapter()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Gonderen_adlariTableAdapter = New BeldaZa.smsdataDataSetTableAdapters.gonderen_adlariTableAdapter()
        Me.Gonderen_adlariDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Gonderen_adlariBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Kullanici_bilgileriTableAdapter = New BeldaZa.smsdataDataSetTableAdapters.kullanici_bilgileriTableAdapter()
        Me.Kullanici_bilgileriDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Kullanici_bilgileriBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Gonderim_gecmisiTableAdapter = New BeldaZa.smsdataDataSetTableAdapters.gonderim_gecmisiTableAdapter()
        Me.Yoklama_bilgiTableAdapter = New BeldaZa.smsdataDataSetTableAdapters.yoklama_bilgiTableAdapter()
        Me.Yoklama_bilgiDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Yoklama_bilgiBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.WebBrowser2 = New System.Windows.Forms.WebBrowser()
        Me.saatlerdgv = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExcelogretmenleriDgv = New System.Windows.Forms.DataGridView()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OgretmenlerTableAdapter = New BeldaZa.smsdataDataSetTableAdapters.ogretmenlerTableAdapter()
        Me.OgretmenlerDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OgretmenlerBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.smslerdgv = New System.Windows.Forms.DataGridView()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.WebBrowser3 = New System.Windows.Forms.WebBrowser()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.OgrencilerTableAdapter = New BeldaZa.smsdataDataSetTableAdapters.OgrencilerTableAdapter()
        Me.OgrencilerDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OgrencilerBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.gelmedi_mesajlari = New System.Windows.Forms.DataGridView()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.AdisoyadiDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OgrencikoduDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SinifadiDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OgrencicepDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VelicepDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DogumtarihiDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VeliadisoyadiDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.YakinlikDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TableAdapterManager = New BeldaZa.smsdataDataSetTableAdapters.TableAdapterManager()
        Me.Gonderim_gecmisiBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SiniflarBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SiniflarTableAdapter = New BeldaZa.smsdataDataSetTableAdapters.SiniflarTableAdapter()
        CType(Me.KurumDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KurumBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SmsdataDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Gonderen_adlariDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Gonderen_adlariBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kullanici_bilgileriDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kullanici_bilgileriBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Yoklama_bilgiDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Yoklama_bilgiBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.saatlerdgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExcelogretmenleriDgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OgretmenlerDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OgretmenlerBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.smslerdgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OgrencilerDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OgrencilerBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gelmedi_mesajlari, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Gonderim_gecmisiBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SiniflarBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'KurumDataGridView
        '
        Me.KurumDataGridView.AllowUserToAddRows = False
        Me.KurumDataGridView.AutoGenerateColumns = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.KurumDataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.KurumDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.KurumDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2})
        Me.KurumDataGridView.DataSource = Me.KurumBindingSource
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.KurumDataGridView.DefaultCellStyle = DataGridViewCellStyle7
        Me.KurumDataGridView.Location = New System.Drawing.Point(1153, 5)
        Me.KurumDataGridView.Name = "KurumDataGridView"
        Me.KurumDataGridView.Size = New System.Drawing.Size(72, 69)
        Me.KurumDataGridView.TabIndex = 29
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "kod"
        Me.DataGridViewTextBoxColumn1.HeaderText = "kod"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "bilgi"
        Me.DataGridViewTextBoxColumn2.HeaderText = "bilgi"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'KurumBindingSource
        '
        Me.KurumBindingSource.DataMember = "kurum"
        Me.KurumBindingSource.DataSource = Me.SmsdataDataSet
        '
        'SmsdataDataSet
        '
        Me.SmsdataDataSet.DataSetName = "smsdataDataSet"
        Me.SmsdataDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(577, 99)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(211, 23)
        Me.Label7.TabIndex = 257
        Me.Label7.Text = "Versiyon 8.7"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(945, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 16)
        Me.Label4.TabIndex = 261
        Me.Label4.Text = "Label4"
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(1170, 80)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(112, 30)
        Me.WebBrowser1.TabIndex = 262
        Me.WebBrowser1.Visible = False
        '
        'ExcelBekle
        '
        Me.ExcelBekle.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExcelBekle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ExcelBekle.Location = New System.Drawing.Point(371, 332)
        Me.ExcelBekle.Name = "ExcelBekle"
        Me.ExcelBekle.Size = New System.Drawing.Size(252, 76)
        Me.ExcelBekle.TabIndex = 431
        Me.ExcelBekle.Text = "Lutfen Bekleyiniz..."
        Me.ExcelBekle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KurumTableAdapter
        '
        Me.KurumTableAdapter.ClearBeforeFill = True
        '
        'Button22
        '
        Me.Button22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button22.Image = My.Resources.Resources.eski
        Me.Button22.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button22.Location = New System.Drawing.Point(1002, 88)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(203, 42)
        Me.Button22.TabIndex = 8
        Me.Button22.Text = "         Eski Yoklamalar"
        Me.Button22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 300003
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button4.Image = My.Resources.Resources.devamsizlik
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.Location = New System.Drawing.Point(1160, 6)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(203, 42)
        Me.Button4.TabIndex = 432
        Me.Button4.Text = "         Devamsizlik Mektubu"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Gonderen_adlariTableAdapter
        '
        Me.Gonderen_adlariTableAdapter.ClearBeforeFill = True
        '
        'Gonderen_adlariDataGridView
        '
        Me.Gonderen_adlariDataGridView.AllowUserToAddRows = False
        Me.Gonderen_adlariDataGridView.AutoGenerateColumns = False
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Gonderen_adlariDataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.Gonderen_adlariDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Gonderen_adlariDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn3})
        Me.Gonderen_adlariDataGridView.DataSource = Me.Gonderen_adlariBindingSource
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Gonderen_adlariDataGridView.DefaultCellStyle = DataGridViewCellStyle8
        Me.Gonderen_adlariDataGridView.Location = New System.Drawing.Point(1318, 498)
        Me.Gonderen_adlariDataGridView.Name = "Gonderen_adlariDataGridView"
        Me.Gonderen_adlariDataGridView.Size = New System.Drawing.Size(223, 96)
        Me.Gonderen_adlariDataGridView.TabIndex = 435
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "gonderen_adi"
        Me.DataGridViewTextBoxColumn3.HeaderText = "gonderen_adi"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'Gonderen_adlariBindingSource
        '
        Me.Gonderen_adlariBindingSource.DataMember = "gonderen_adlari"
        Me.Gonderen_adlariBindingSource.DataSource = Me.SmsdataDataSet
        '
        'Kullanici_bilgileriTableAdapter
        '
        Me.Kullanici_bilgileriTableAdapter.ClearBeforeFill = True
        '
        'Kullanici_bilgileriDataGridView
        '
        Me.Kullanici_bilgileriDataGridView.AllowUserToAddRows = False
        Me.Kullanici_bilgileriDataGridView.AutoGenerateColumns = False
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Kullanici_bilgileriDataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.Kullanici_bilgileriDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Kullanici_bilgileriDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9})
        Me.Kullanici_bilgileriDataGridView.DataSource = Me.Kullanici_bilgileriBindingSource
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Kullanici_bilgileriDataGridView.DefaultCellStyle = DataGridViewCellStyle18
        Me.Kullanici_bilgileriDataGridView.Location = New System.Drawing.Point(1179, 180)
        Me.Kullanici_bilgileriDataGridView.Name = "Kullanici_bilgileriDataGridView"
        Me.Kullanici_bilgileriDataGridView.Size = New System.Drawing.Size(300, 220)
        Me.Kullanici_bilgileriDataGridView.TabIndex = 435
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "kullanici_adi"
        Me.DataGridViewTextBoxColumn4.HeaderText = "kullanici_adi"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "sifre"
        Me.DataGridViewTextBoxColumn5.HeaderText = "sifre"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "musteri_kodu"
        Me.DataGridViewTextBoxColumn6.HeaderText = "musteri_kodu"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "gonderen_adi"
        Me.DataGridViewTextBoxColumn7.HeaderText = "gonderen_adi"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "e_okul_kullanici_adi"
        Me.DataGridViewTextBoxColumn8.HeaderText = "e_okul_kullanici_adi"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "e_okul_sifre"
        Me.DataGridViewTextBoxColumn9.HeaderText = "e_okul_sifre"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'Kullanici_bilgileriBindingSource
        '
        Me.Kullanici_bilgileriBindingSource.DataMember = "kullanici_bilgileri"
        Me.Kullanici_bilgileriBindingSource.DataSource = Me.SmsdataDataSet
        '
        'Gonderim_gecmisiTableAdapter
        '
        Me.Gonderim_gecmisiTableAdapter.ClearBeforeFill = True
        '
        'Yoklama_bilgiTableAdapter
        '
        Me.Yoklama_bilgiTableAdapter.ClearBeforeFill = True
        '
        'Yoklama_bilgiDataGridView
        '
        Me.Yoklama_bilgiDataGridView.AllowUserToAddRows = False
        Me.Yoklama_bilgiDataGridView.AutoGenerateColumns = False
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Yoklama_bilgiDataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.Yoklama_bilgiDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Yoklama_bilgiDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13})
        Me.Yoklama_bilgiDataGridView.DataSource = Me.Yoklama_bilgiBindingSource
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Yoklama_bilgiDataGridView.DefaultCellStyle = DataGridViewCellStyle9
        Me.Yoklama_bilgiDataGridView.Location = New System.Drawing.Point(1253, 157)
        Me.Yoklama_bilgiDataGridView.Name = "Yoklama_bilgiDataGridView"
        Me.Yoklama_bilgiDataGridView.Size = New System.Drawing.Size(300, 220)
        Me.Yoklama_bilgiDataGridView.TabIndex = 435
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "kurum_id"
        Me.DataGridViewTextBoxColumn10.HeaderText = "kurum_id"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "kurum_adi"
        Me.DataGridViewTextBoxColumn11.HeaderText = "kurum_adi"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "kullanici_adi"
        Me.DataGridViewTextBoxColumn12.HeaderText = "kullanici_adi"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "sifresi"
        Me.DataGridViewTextBoxColumn13.HeaderText = "sifresi"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        '
        'Yoklama_bilgiBindingSource
        '
        Me.Yoklama_bilgiBindingSource.DataMember = "yoklama_bilgi"
        Me.Yoklama_bilgiBindingSource.DataSource = Me.SmsdataDataSet
        '
        'WebBrowser2
        '
        Me.WebBrowser2.Location = New System.Drawing.Point(1253, 116)
        Me.WebBrowser2.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser2.Name = "WebBrowser2"
        Me.WebBrowser2.Size = New System.Drawing.Size(80, 31)
        Me.WebBrowser2.TabIndex = 436
        '
        'saatlerdgv
        '
        Me.saatlerdgv.AllowUserToAddRows = False
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.saatlerdgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.saatlerdgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.saatlerdgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.saatlerdgv.DefaultCellStyle = DataGridViewCellStyle20
        Me.saatlerdgv.Location = New System.Drawing.Point(1141, 57)
        Me.saatlerdgv.Name = "saatlerdgv"
        Me.saatlerdgv.Size = New System.Drawing.Size(240, 150)
        Me.saatlerdgv.TabIndex = 437
        '
        'Column1
        '
        Me.Column1.HeaderText = "saat"
        Me.Column1.Name = "Column1"
        '
        'ExcelogretmenleriDgv
        '
        Me.ExcelogretmenleriDgv.AllowUserToAddRows = False
        Me.ExcelogretmenleriDgv.AllowUserToResizeColumns = False
        Me.ExcelogretmenleriDgv.AllowUserToResizeRows = False
        DataGridViewCellStyle35.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ExcelogretmenleriDgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle35
        Me.ExcelogretmenleriDgv.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ExcelogretmenleriDgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle22
        Me.ExcelogretmenleriDgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ExcelogretmenleriDgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column6, Me.Column2, Me.Column3})
        Me.ExcelogretmenleriDgv.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ExcelogretmenleriDgv.DefaultCellStyle = DataGridViewCellStyle24
        Me.ExcelogretmenleriDgv.Location = New System.Drawing.Point(1114, 197)
        Me.ExcelogretmenleriDgv.MultiSelect = False
        Me.ExcelogretmenleriDgv.Name = "ExcelogretmenleriDgv"
        Me.ExcelogretmenleriDgv.ReadOnly = True
        Me.ExcelogretmenleriDgv.RowHeadersVisible = False
        Me.ExcelogretmenleriDgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ExcelogretmenleriDgv.Size = New System.Drawing.Size(290, 264)
        Me.ExcelogretmenleriDgv.TabIndex = 448
        '
        'Column6
        '
        Me.Column6.HeaderText = "ADI SOYADI"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column2
        '
        Me.Column2.HeaderText = "SINIF ADI"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column3
        '
        Me.Column3.HeaderText = "YOKLAMA GONDERMISMI"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'OgretmenlerTableAdapter
        '
        Me.OgretmenlerTableAdapter.ClearBeforeFill = True
        '
        'OgretmenlerDataGridView
        '
        Me.OgretmenlerDataGridView.AllowUserToAddRows = False
        Me.OgretmenlerDataGridView.AutoGenerateColumns = False
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.OgretmenlerDataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.OgretmenlerDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.OgretmenlerDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn18, Me.DataGridViewTextBoxColumn19})
        Me.OgretmenlerDataGridView.DataSource = Me.OgretmenlerBindingSource
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.OgretmenlerDataGridView.DefaultCellStyle = DataGridViewCellStyle19
        Me.OgretmenlerDataGridView.Location = New System.Drawing.Point(1092, 265)
        Me.OgretmenlerDataGridView.Name = "OgretmenlerDataGridView"
        Me.OgretmenlerDataGridView.Size = New System.Drawing.Size(541, 220)
        Me.OgretmenlerDataGridView.TabIndex = 448
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "ogretmen_kodu"
        Me.DataGridViewTextBoxColumn14.HeaderText = "ogretmen_kodu"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "adi_soyadi"
        Me.DataGridViewTextBoxColumn15.HeaderText = "adi_soyadi"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "bransi"
        Me.DataGridViewTextBoxColumn16.HeaderText = "bransi"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "dogum_tarihi"
        Me.DataGridViewTextBoxColumn17.HeaderText = "dogum_tarihi"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "cep_telefonu"
        Me.DataGridViewTextBoxColumn18.HeaderText = "cep_telefonu"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "tc_kimlik_no"
        Me.DataGridViewTextBoxColumn19.HeaderText = "tc_kimlik_no"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        '
        'OgretmenlerBindingSource
        '
        Me.OgretmenlerBindingSource.DataMember = "ogretmenler"
        Me.OgretmenlerBindingSource.DataSource = Me.SmsdataDataSet
        '
        'smslerdgv
        '
        Me.smslerdgv.AllowUserToAddRows = False
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.smslerdgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.smslerdgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.smslerdgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column4, Me.Column5})
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.smslerdgv.DefaultCellStyle = DataGridViewCellStyle21
        Me.smslerdgv.Location = New System.Drawing.Point(1078, 33)
        Me.smslerdgv.Name = "smslerdgv"
        Me.smslerdgv.Size = New System.Drawing.Size(371, 181)
        Me.smslerdgv.TabIndex = 449
        '
        'Column4
        '
        Me.Column4.HeaderText = "NUMARA"
        Me.Column4.Name = "Column4"
        '
        'Column5
        '
        Me.Column5.HeaderText = "SMS"
        Me.Column5.Name = "Column5"
        Me.Column5.Width = 250
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label1.Location = New System.Drawing.Point(458, 640)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 68)
        Me.Label1.TabIndex = 450
        Me.Label1.Text = "Eski Yoklamalar"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label2.Location = New System.Drawing.Point(35, 204)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(250, 35)
        Me.Label2.TabIndex = 451
        Me.Label2.Text = "Kullanici Servis Bilgileri"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label3.Location = New System.Drawing.Point(35, 266)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(250, 35)
        Me.Label3.TabIndex = 452
        Me.Label3.Text = "Rehber Islemleri"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label5.Location = New System.Drawing.Point(35, 326)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(250, 35)
        Me.Label5.TabIndex = 453
        Me.Label5.Text = "Siniflar - Branslar - Gruplar"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label9.Location = New System.Drawing.Point(35, 387)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(250, 35)
        Me.Label9.TabIndex = 454
        Me.Label9.Text = "Gonderim Gecmisi ve Sorgulama"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label10.Location = New System.Drawing.Point(339, 205)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(250, 35)
        Me.Label10.TabIndex = 455
        Me.Label10.Text = "Ogrenciye / Veliye SMS Gonderme"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label11.Location = New System.Drawing.Point(339, 266)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(250, 35)
        Me.Label11.TabIndex = 456
        Me.Label11.Text = "Ogretmene SMS Gonderme"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label12.Location = New System.Drawing.Point(339, 327)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(250, 35)
        Me.Label12.TabIndex = 457
        Me.Label12.Text = "Kisi Gruplarina SMS Gonderme"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label13.Location = New System.Drawing.Point(339, 388)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(250, 35)
        Me.Label13.TabIndex = 458
        Me.Label13.Text = "Dogum Gunu SMS"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label14.Location = New System.Drawing.Point(339, 455)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(250, 35)
        Me.Label14.TabIndex = 459
        Me.Label14.Text = "Devamsizlik Bilgilendirme (Liseler Icin)"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label15.Location = New System.Drawing.Point(339, 522)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(250, 35)
        Me.Label15.TabIndex = 460
        Me.Label15.Text = "Devamsizlik Bilgilendirme (Ortaokullar Icin)"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label8.Location = New System.Drawing.Point(676, 204)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(250, 35)
        Me.Label8.TabIndex = 461
        Me.Label8.Text = "Yoklama Islemleri"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label16.Location = New System.Drawing.Point(676, 266)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(250, 35)
        Me.Label16.TabIndex = 462
        Me.Label16.Text = "Ogrenci Senkronizasyon"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label17.Location = New System.Drawing.Point(676, 327)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(250, 35)
        Me.Label17.TabIndex = 463
        Me.Label17.Text = "Sinif Atama ve Eslestirme"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label18.Location = New System.Drawing.Point(676, 387)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(250, 35)
        Me.Label18.TabIndex = 464
        Me.Label18.Text = "Ders Saatleri Duzenleme"
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label19.Location = New System.Drawing.Point(676, 448)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(250, 35)
        Me.Label19.TabIndex = 465
        Me.Label19.Text = "Ders Programi Yukleme"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label20.Location = New System.Drawing.Point(676, 518)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(250, 35)
        Me.Label20.TabIndex = 466
        Me.Label20.Text = "Devamsizlik Ozeti"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label21.Location = New System.Drawing.Point(804, 619)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(190, 18)
        Me.Label21.TabIndex = 467
        Me.Label21.Text = "Ogretmene Sifre Gonderme"
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label22.Location = New System.Drawing.Point(804, 645)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(190, 18)
        Me.Label22.TabIndex = 468
        Me.Label22.Text = "Yedekten Geri Getir"
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label23.Location = New System.Drawing.Point(804, 670)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(190, 18)
        Me.Label23.TabIndex = 469
        Me.Label23.Text = "Eski Versiyondan Veri Cekme"
        '
        'PictureBox1
        '
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = My.Resources.Resources.ototmatik_pasif
        Me.PictureBox1.Location = New System.Drawing.Point(31, 447)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(260, 50)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 470
        Me.PictureBox1.TabStop = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label6.Location = New System.Drawing.Point(778, 712)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(190, 22)
        Me.Label6.TabIndex = 471
        Me.Label6.Text = "Devamsizlik Mektubu"
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label24.Location = New System.Drawing.Point(1, 40)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(96, 20)
        Me.Label24.TabIndex = 472
        Me.Label24.Text = "Yenile"
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label25.Location = New System.Drawing.Point(1, 69)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(80, 20)
        Me.Label25.TabIndex = 473
        Me.Label25.Text = "Cikis"
        '
        'WebBrowser3
        '
        Me.WebBrowser3.Location = New System.Drawing.Point(1027, 88)
        Me.WebBrowser3.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser3.Name = "WebBrowser3"
        Me.WebBrowser3.Size = New System.Drawing.Size(67, 87)
        Me.WebBrowser3.TabIndex = 475
        '
        'Timer2
        '
        Me.Timer2.Interval = 100011
        '
        'OgrencilerTableAdapter
        '
        Me.OgrencilerTableAdapter.ClearBeforeFill = True
        '
        'OgrencilerDataGridView
        '
        Me.OgrencilerDataGridView.AllowUserToAddRows = False
        Me.OgrencilerDataGridView.AutoGenerateColumns = False
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.OgrencilerDataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.OgrencilerDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.OgrencilerDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn20, Me.DataGridViewTextBoxColumn21, Me.DataGridViewTextBoxColumn22, Me.DataGridViewTextBoxColumn23, Me.DataGridViewTextBoxColumn24, Me.DataGridViewTextBoxColumn25, Me.DataGridViewTextBoxColumn26, Me.DataGridViewTextBoxColumn27, Me.DataGridViewTextBoxColumn28})
        Me.OgrencilerDataGridView.DataSource = Me.OgrencilerBindingSource
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.OgrencilerDataGridView.DefaultCellStyle = DataGridViewCellStyle12
        Me.OgrencilerDataGridView.Location = New System.Drawing.Point(1027, 270)
        Me.OgrencilerDataGridView.Name = "OgrencilerDataGridView"
        Me.OgrencilerDataGridView.Size = New System.Drawing.Size(108, 92)
        Me.OgrencilerDataGridView.TabIndex = 475
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "ogrenci_kodu"
        Me.DataGridViewTextBoxColumn20.HeaderText = "ogrenci_kodu"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "adi_soyadi"
        Me.DataGridViewTextBoxColumn21.HeaderText = "adi_soyadi"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "sinif_adi"
        Me.DataGridViewTextBoxColumn22.HeaderText = "sinif_adi"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "dogum_tarihi"
        Me.DataGridViewTextBoxColumn23.HeaderText = "dogum_tarihi"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.DataPropertyName = "ogrenci_cep"
        Me.DataGridViewTextBoxColumn24.HeaderText = "ogrenci_cep"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.DataPropertyName = "veli_adi_soyadi"
        Me.DataGridViewTextBoxColumn25.HeaderText = "veli_adi_soyadi"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.DataPropertyName = "yakinlik"
        Me.DataGridViewTextBoxColumn26.HeaderText = "yakinlik"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.DataPropertyName = "veli_dogum_tarihi"
        Me.DataGridViewTextBoxColumn27.HeaderText = "veli_dogum_tarihi"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.DataPropertyName = "veli_cep"
        Me.DataGridViewTextBoxColumn28.HeaderText = "veli_cep"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        '
        'OgrencilerBindingSource
        '
        Me.OgrencilerBindingSource.DataMember = "Ogrenciler"
        Me.OgrencilerBindingSource.DataSource = Me.SmsdataDataSet
        '
        'gelmedi_mesajlari
        '
        Me.gelmedi_mesajlari.AllowUserToAddRows = False
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gelmedi_mesajlari.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.gelmedi_mesajlari.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gelmedi_mesajlari.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column7, Me.Column8})
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.gelmedi_mesajlari.DefaultCellStyle = DataGridViewCellStyle23
        Me.gelmedi_mesajlari.Location = New System.Drawing.Point(1012, 169)
        Me.gelmedi_mesajlari.Name = "gelmedi_mesajlari"
        Me.gelmedi_mesajlari.Size = New System.Drawing.Size(123, 95)
        Me.gelmedi_mesajlari.TabIndex = 476
        '
        'Column7
        '
        Me.Column7.HeaderText = "telno"
        Me.Column7.Name = "Column7"
        '
        'Column8
        '
        Me.Column8.HeaderText = "mesaj"
        Me.Column8.Name = "Column8"
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Location = New System.Drawing.Point(791, 56)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(193, 20)
        Me.TextBox1.TabIndex = 477
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Location = New System.Drawing.Point(788, 40)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(169, 13)
        Me.Label26.TabIndex = 478
        Me.Label26.Text = "Hizli Ogrenci Arama (Isim veya No)"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToResizeColumns = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(218, Byte), Integer))
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.AdisoyadiDataGridViewTextBoxColumn, Me.OgrencikoduDataGridViewTextBoxColumn, Me.SinifadiDataGridViewTextBoxColumn, Me.OgrencicepDataGridViewTextBoxColumn, Me.VelicepDataGridViewTextBoxColumn, Me.DogumtarihiDataGridViewTextBoxColumn, Me.VeliadisoyadiDataGridViewTextBoxColumn, Me.YakinlikDataGridViewTextBoxColumn})
        Me.DataGridView1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DataGridView1.DataSource = Me.OgrencilerBindingSource
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle28.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(236, Byte), Integer))
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(119, Byte), Integer))
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridView1.GridColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.DataGridView1.Location = New System.Drawing.Point(194, 75)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(790, 243)
        Me.DataGridView1.TabIndex = 479
        '
        'AdisoyadiDataGridViewTextBoxColumn
        '
        Me.AdisoyadiDataGridViewTextBoxColumn.DataPropertyName = "adi_soyadi"
        Me.AdisoyadiDataGridViewTextBoxColumn.HeaderText = "ADI SOYADI"
        Me.AdisoyadiDataGridViewTextBoxColumn.Name = "AdisoyadiDataGridViewTextBoxColumn"
        Me.AdisoyadiDataGridViewTextBoxColumn.ReadOnly = True
        Me.AdisoyadiDataGridViewTextBoxColumn.Width = 150
        '
        'OgrencikoduDataGridViewTextBoxColumn
        '
        Me.OgrencikoduDataGridViewTextBoxColumn.DataPropertyName = "ogrenci_kodu"
        Me.OgrencikoduDataGridViewTextBoxColumn.HeaderText = "NO"
        Me.OgrencikoduDataGridViewTextBoxColumn.Name = "OgrencikoduDataGridViewTextBoxColumn"
        Me.OgrencikoduDataGridViewTextBoxColumn.ReadOnly = True
        Me.OgrencikoduDataGridViewTextBoxColumn.Width = 50
        '
        'SinifadiDataGridViewTextBoxColumn
        '
        Me.SinifadiDataGridViewTextBoxColumn.DataPropertyName = "sinif_adi"
        Me.SinifadiDataGridViewTextBoxColumn.HeaderText = "SINIFI"
        Me.SinifadiDataGridViewTextBoxColumn.Name = "SinifadiDataGridViewTextBoxColumn"
        Me.SinifadiDataGridViewTextBoxColumn.ReadOnly = True
        Me.SinifadiDataGridViewTextBoxColumn.Width = 150
        '
        'OgrencicepDataGridViewTextBoxColumn
        '
        Me.OgrencicepDataGridViewTextBoxColumn.DataPropertyName = "ogrenci_cep"
        Me.OgrencicepDataGridViewTextBoxColumn.HeaderText = "OGR CEP"
        Me.OgrencicepDataGridViewTextBoxColumn.Name = "OgrencicepDataGridViewTextBoxColumn"
        Me.OgrencicepDataGridViewTextBoxColumn.ReadOnly = True
        Me.OgrencicepDataGridViewTextBoxColumn.Width = 80
        '
        'VelicepDataGridViewTextBoxColumn
        '
        Me.VelicepDataGridViewTextBoxColumn.DataPropertyName = "veli_cep"
        Me.VelicepDataGridViewTextBoxColumn.HeaderText = "VELI CEP"
        Me.VelicepDataGridViewTextBoxColumn.Name = "VelicepDataGridViewTextBoxColumn"
        Me.VelicepDataGridViewTextBoxColumn.ReadOnly = True
        Me.VelicepDataGridViewTextBoxColumn.Width = 80
        '
        'DogumtarihiDataGridViewTextBoxColumn
        '
        Me.DogumtarihiDataGridViewTextBoxColumn.DataPropertyName = "dogum_tarihi"
        Me.DogumtarihiDataGridViewTextBoxColumn.HeaderText = "DOGUM T."
        Me.DogumtarihiDataGridViewTextBoxColumn.Name = "DogumtarihiDataGridViewTextBoxColumn"
        Me.DogumtarihiDataGridViewTextBoxColumn.ReadOnly = True
        Me.DogumtarihiDataGridViewTextBoxColumn.Width = 90
        '
        'VeliadisoyadiDataGridViewTextBoxColumn
        '
        Me.VeliadisoyadiDataGridViewTextBoxColumn.DataPropertyName = "veli_adi_soyadi"
        Me.VeliadisoyadiDataGridViewTextBoxColumn.HeaderText = "VELI ADI"
        Me.VeliadisoyadiDataGridViewTextBoxColumn.Name = "VeliadisoyadiDataGridViewTextBoxColumn"
        Me.VeliadisoyadiDataGridViewTextBoxColumn.ReadOnly = True
        '
        'YakinlikDataGridViewTextBoxColumn
        '
        Me.YakinlikDataGridViewTextBoxColumn.DataPropertyName = "yakinlik"
        Me.YakinlikDataGridViewTextBoxColumn.HeaderText = "YAKINLIK"
        Me.YakinlikDataGridViewTextBoxColumn.Name = "YakinlikDataGridViewTextBoxColumn"
        Me.YakinlikDataGridViewTextBoxColumn.ReadOnly = True
        Me.YakinlikDataGridViewTextBoxColumn.Width = 70
        '
        'TextBox2
        '
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox2.Location = New System.Drawing.Point(1016, 342)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(191, 20)
        Me.TextBox2.TabIndex = 480
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.branslarTableAdapter = Nothing
        Me.TableAdapterManager.Connection = Nothing
        Me.TableAdapterManager.diger_kisilerTableAdapter = Nothing
        Me.TableAdapterManager.gonderen_adlariTableAdapter = Nothing
        Me.TableAdapterManager.gonderim_gecmisiTableAdapter = Nothing
        Me.TableAdapterManager.gruplarTableAdapter = Nothing
        Me.TableAdapterManager.kullanici_bilgileriTableAdapter = Nothing
        Me.TableAdapterManager.kurumTableAdapter = Nothing
        Me.TableAdapterManager.OgrencilerTableAdapter = Nothing
        Me.TableAdapterManager.ogretmenlerTableAdapter = Nothing
        Me.TableAdapterManager.sablonlarTableAdapter = Nothing
        Me.TableAdapterManager.SiniflarTableAdapter = Nothing
        Me.TableAdapterManager.UpdateOrder = BeldaZa.smsdataDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Me.TableAdapterManager.yoklama_bilgiTableAdapter = Nothing
        Me.TableAdapterManager.yoklama_eskiTableAdapter = Nothing
        '
        'Gonderim_gecmisiBindingSource
        '
        Me.Gonderim_gecmisiBindingSource.DataMember = "gonderim_gecmisi"
        Me.Gonderim_gecmisiBindingSource.DataSource = Me.SmsdataDataSet
        '
        'SiniflarBindingSource
        '
        Me.SiniflarBindingSource.DataMember = "Siniflar"
        Me.SiniflarBindingSource.DataSource = Me.SmsdataDataSet
        '
        'SiniflarTableAdapter
        '
        Me.SiniflarTableAdapter.ClearBeforeFill = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.sms_fon_ana
        Me.ClientSize = New System.Drawing.Size(994, 741)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.gelmedi_mesajlari)
        Me.Controls.Add(Me.OgrencilerDataGridView)
        Me.Controls.Add(Me.WebBrowser3)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.ExcelBekle)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button22)
        Me.Controls.Add(Me.smslerdgv)
        Me.Controls.Add(Me.OgretmenlerDataGridView)
        Me.Controls.Add(Me.ExcelogretmenleriDgv)
        Me.Controls.Add(Me.saatlerdgv)
        Me.Controls.Add(Me.WebBrowser2)
        Me.Controls.Add(Me.Yoklama_bilgiDataGridView)
        Me.Controls.Add(Me.Kullanici_bilgileriDataGridView)
        Me.Controls.Add(Me.Gonderen_adlariDataGridView)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.KurumDataGridView)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Brineren Yazılım A.ş."
        CType(Me.KurumDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KurumBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SmsdataDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Gonderen_adlariDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Gonderen_adlariBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kullanici_bilgileriDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kullanici_bilgileriBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Yoklama_bilgiDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Yoklama_bilgiBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.saatlerdgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExcelogretmenleriDgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OgretmenlerDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OgretmenlerBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.smslerdgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OgrencilerDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OgrencilerBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gelmedi_mesajlari, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Gonderim_gecmisiBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SiniflarBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
