<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form40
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.ExcelBekle = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.SmsdataDataSet = New BeldaZa.smsdataDataSet()
        Me.SiniflarBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SiniflarTableAdapter = New BeldaZa.smsdataDataSetTableAdapters.SiniflarTableAdapter()
        Me.TableAdapterManager = New BeldaZa.smsdataDataSetTableAdapters.TableAdapterManager()
        Me.OgrencilerBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.OgrencilerTableAdapter = New BeldaZa.smsdataDataSetTableAdapters.OgrencilerTableAdapter()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.SmsdataDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SiniflarBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OgrencilerBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.Location = New System.Drawing.Point(905, 83)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(726, 23)
        Me.Label3.TabIndex = 431
        Me.Label3.Text = "YEDEKTEN GERI YUKLEME"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(914, 25)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScriptErrorsSuppressed = True
        Me.WebBrowser1.Size = New System.Drawing.Size(423, 275)
        Me.WebBrowser1.TabIndex = 437
        '
        'ExcelBekle
        '
        Me.ExcelBekle.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExcelBekle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ExcelBekle.Location = New System.Drawing.Point(314, 144)
        Me.ExcelBekle.Name = "ExcelBekle"
        Me.ExcelBekle.Size = New System.Drawing.Size(252, 76)
        Me.ExcelBekle.TabIndex = 453
        Me.ExcelBekle.Text = "Lutfen Bekleyiniz..."
        Me.ExcelBekle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox2.BackgroundImage = My.Resources.Resources.ara_fon
        Me.GroupBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GroupBox2.Controls.Add(Me.Button4)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.DataGridView1)
        Me.GroupBox2.Controls.Add(Me.Button3)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(12, 11)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(856, 342)
        Me.GroupBox2.TabIndex = 454
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "BULUTTAKİ YEDEGI GERI YUKLEME ISLEMI"
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button4.Image = My.Resources.Resources.delete
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.Location = New System.Drawing.Point(545, 286)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(193, 40)
        Me.Button4.TabIndex = 438
        Me.Button4.Text = "          SECILEN YEDEGI SIL"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.Location = New System.Drawing.Point(300, 142)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(251, 43)
        Me.Label2.TabIndex = 436
        Me.Label2.Text = "Daha Once Alinmis Bir Yedeginiz Bulunmamaktadir"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToResizeColumns = False
        Me.DataGridView1.AllowUserToResizeRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridView1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column7, Me.Column1, Me.Column2})
        Me.DataGridView1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DataGridView1.Location = New System.Drawing.Point(118, 36)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.Size = New System.Drawing.Size(620, 244)
        Me.DataGridView1.TabIndex = 435
        '
        'Column7
        '
        Me.Column7.HeaderText = "Tarih           |     Saat     |        Alinan Yedegin Adi"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Width = 600
        '
        'Column1
        '
        Me.Column1.HeaderText = "YEDEK YOLU"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Visible = False
        '
        'Column2
        '
        Me.Column2.HeaderText = "VERSIYON"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Visible = False
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button3.Image = My.Resources.Resources.download
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(118, 286)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(252, 40)
        Me.Button3.TabIndex = 12
        Me.Button3.Text = "          SECILEN YEDEGI GERI YUKLE"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel2.BackgroundImage = My.Resources.Resources.ara_fon
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Button2)
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.TextBox3)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Location = New System.Drawing.Point(905, 109)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(726, 244)
        Me.Panel2.TabIndex = 430
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button2.Image = My.Resources.Resources.gerigetir
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(263, 151)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(198, 39)
        Me.Button2.TabIndex = 199
        Me.Button2.Text = "          YEDEGI GERI YUKLE"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button1.Image = My.Resources.Resources.bul
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(294, 63)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(137, 30)
        Me.Button1.TabIndex = 198
        Me.Button1.Text = "       Yedegi Bulun"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(116, 29)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(493, 22)
        Me.Label15.TabIndex = 22
        Me.Label15.Text = "'Yedegi Bulun' Butonuna Basarak, Daha Onceden Almis Oldugunuz Yedegin Bulundugu " & _
            "Klasoru Secin."
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(117, 114)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(493, 20)
        Me.TextBox3.TabIndex = 20
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label12.Location = New System.Drawing.Point(114, 98)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(75, 13)
        Me.Label12.TabIndex = 19
        Me.Label12.Text = "Secilen Adres:"
        '
        'SmsdataDataSet
        '
        Me.SmsdataDataSet.DataSetName = "smsdataDataSet"
        Me.SmsdataDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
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
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.branslarTableAdapter = Nothing
        Me.TableAdapterManager.diger_kisilerTableAdapter = Nothing
        Me.TableAdapterManager.gonderen_adlariTableAdapter = Nothing
        Me.TableAdapterManager.gonderim_gecmisiTableAdapter = Nothing
        Me.TableAdapterManager.gruplarTableAdapter = Nothing
        Me.TableAdapterManager.kullanici_bilgileriTableAdapter = Nothing
        Me.TableAdapterManager.kurumTableAdapter = Nothing
        Me.TableAdapterManager.OgrencilerTableAdapter = Me.OgrencilerTableAdapter
        Me.TableAdapterManager.ogretmenlerTableAdapter = Nothing
        Me.TableAdapterManager.sablonlarTableAdapter = Nothing
        Me.TableAdapterManager.SiniflarTableAdapter = Me.SiniflarTableAdapter
        Me.TableAdapterManager.UpdateOrder = BeldaZa.smsdataDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Me.TableAdapterManager.yoklama_bilgiTableAdapter = Nothing
        Me.TableAdapterManager.yoklama_eskiTableAdapter = Nothing
        '
        'OgrencilerBindingSource
        '
        Me.OgrencilerBindingSource.DataMember = "Ogrenciler"
        Me.OgrencilerBindingSource.DataSource = Me.SmsdataDataSet
        '
        'OgrencilerTableAdapter
        '
        Me.OgrencilerTableAdapter.ClearBeforeFill = True
        '
        'Form40
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(881, 367)
        Me.Controls.Add(Me.ExcelBekle)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form40"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Yedekten Geri Getir"
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.SmsdataDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SiniflarBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OgrencilerBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents ExcelBekle As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents SmsdataDataSet As BeldaZa.smsdataDataSet
    Friend WithEvents SiniflarBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SiniflarTableAdapter As BeldaZa.smsdataDataSetTableAdapters.SiniflarTableAdapter
    Friend WithEvents TableAdapterManager As BeldaZa.smsdataDataSetTableAdapters.TableAdapterManager
    Friend WithEvents OgrencilerTableAdapter As BeldaZa.smsdataDataSetTableAdapters.OgrencilerTableAdapter
    Friend WithEvents OgrencilerBindingSource As System.Windows.Forms.BindingSource
End Class
