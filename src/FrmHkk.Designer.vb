<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmHkk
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
    Friend WithEvents DuzenPaneli As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblProgEtiketi As System.Windows.Forms.Label
    Friend WithEvents LblVersiyon As System.Windows.Forms.Label
    Friend WithEvents LblSrktAdi As System.Windows.Forms.Label
    Friend WithEvents BilgiTxt As System.Windows.Forms.TextBox
    Friend WithEvents BtnTamam As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.DuzenPaneli = New System.Windows.Forms.TableLayoutPanel()
        Me.LogoPic = New System.Windows.Forms.PictureBox()
        Me.LblProgEtiketi = New System.Windows.Forms.Label()
        Me.LblVersiyon = New System.Windows.Forms.Label()
        Me.LblEtiket = New System.Windows.Forms.Label()
        Me.LblSrktAdi = New System.Windows.Forms.Label()
        Me.BilgiTxt = New System.Windows.Forms.TextBox()
        Me.BtnTamam = New System.Windows.Forms.Button()
        Me.LblWebLink = New System.Windows.Forms.LinkLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DuzenPaneli.SuspendLayout()
        CType(Me.LogoPic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DuzenPaneli
        '
        Me.DuzenPaneli.ColumnCount = 2
        Me.DuzenPaneli.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 42.85714!))
        Me.DuzenPaneli.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 57.14286!))
        Me.DuzenPaneli.Controls.Add(Me.LogoPic, 0, 0)
        Me.DuzenPaneli.Controls.Add(Me.LblProgEtiketi, 1, 0)
        Me.DuzenPaneli.Controls.Add(Me.LblVersiyon, 1, 1)
        Me.DuzenPaneli.Controls.Add(Me.LblEtiket, 1, 2)
        Me.DuzenPaneli.Controls.Add(Me.LblSrktAdi, 1, 3)
        Me.DuzenPaneli.Controls.Add(Me.BilgiTxt, 1, 4)
        Me.DuzenPaneli.Controls.Add(Me.BtnTamam, 1, 5)
        Me.DuzenPaneli.Controls.Add(Me.LblWebLink, 0, 6)
        Me.DuzenPaneli.Controls.Add(Me.Label1, 1, 6)
        Me.DuzenPaneli.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DuzenPaneli.Location = New System.Drawing.Point(9, 9)
        Me.DuzenPaneli.Name = "DuzenPaneli"
        Me.DuzenPaneli.RowCount = 7
        Me.DuzenPaneli.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.DuzenPaneli.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.DuzenPaneli.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.DuzenPaneli.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.DuzenPaneli.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 39.07285!))
        Me.DuzenPaneli.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 21.19205!))
        Me.DuzenPaneli.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.DuzenPaneli.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.DuzenPaneli.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.DuzenPaneli.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.DuzenPaneli.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.DuzenPaneli.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.DuzenPaneli.Size = New System.Drawing.Size(301, 169)
        Me.DuzenPaneli.TabIndex = 0
        '
        'LogoPic
        '
        Me.LogoPic.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LogoPic.Image = My.Resources.Resources.logo
        Me.LogoPic.Location = New System.Drawing.Point(3, 3)
        Me.LogoPic.Name = "LogoPic"
        Me.DuzenPaneli.SetRowSpan(Me.LogoPic, 6)
        Me.LogoPic.Size = New System.Drawing.Size(122, 145)
        Me.LogoPic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LogoPic.TabIndex = 0
        Me.LogoPic.TabStop = False
        '
        'LblProgEtiketi
        '
        Me.LblProgEtiketi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblProgEtiketi.Location = New System.Drawing.Point(134, 0)
        Me.LblProgEtiketi.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
        Me.LblProgEtiketi.MaximumSize = New System.Drawing.Size(0, 17)
        Me.LblProgEtiketi.Name = "LblProgEtiketi"
        Me.LblProgEtiketi.Size = New System.Drawing.Size(164, 15)
        Me.LblProgEtiketi.TabIndex = 0
        Me.LblProgEtiketi.Text = "Product Name"
        Me.LblProgEtiketi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblVersiyon
        '
        Me.LblVersiyon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblVersiyon.Location = New System.Drawing.Point(134, 15)
        Me.LblVersiyon.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
        Me.LblVersiyon.MaximumSize = New System.Drawing.Size(0, 17)
        Me.LblVersiyon.Name = "LblVersiyon"
        Me.LblVersiyon.Size = New System.Drawing.Size(164, 15)
        Me.LblVersiyon.TabIndex = 0
        Me.LblVersiyon.Text = "Version"
        Me.LblVersiyon.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblEtiket
        '
        Me.LblEtiket.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblEtiket.Location = New System.Drawing.Point(134, 30)
        Me.LblEtiket.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
        Me.LblEtiket.MaximumSize = New System.Drawing.Size(0, 17)
        Me.LblEtiket.Name = "LblEtiket"
        Me.LblEtiket.Size = New System.Drawing.Size(164, 15)
        Me.LblEtiket.TabIndex = 0
        Me.LblEtiket.Text = "Copyright"
        Me.LblEtiket.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblSrktAdi
        '
        Me.LblSrktAdi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblSrktAdi.Location = New System.Drawing.Point(134, 45)
        Me.LblSrktAdi.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
        Me.LblSrktAdi.MaximumSize = New System.Drawing.Size(0, 17)
        Me.LblSrktAdi.Name = "LblSrktAdi"
        Me.LblSrktAdi.Size = New System.Drawing.Size(164, 15)
        Me.LblSrktAdi.TabIndex = 0
        Me.LblSrktAdi.Text = "Company Name"
        Me.LblSrktAdi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BilgiTxt
        '
        Me.BilgiTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BilgiTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BilgiTxt.Location = New System.Drawing.Point(134, 63)
        Me.BilgiTxt.Margin = New System.Windows.Forms.Padding(6, 3, 3, 3)
        Me.BilgiTxt.Multiline = True
        Me.BilgiTxt.Name = "BilgiTxt"
        Me.BilgiTxt.ReadOnly = True
        Me.BilgiTxt.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.BilgiTxt.Size = New System.Drawing.Size(164, 53)
        Me.BilgiTxt.TabIndex = 0
        Me.BilgiTxt.TabStop = False
        Me.BilgiTxt.Text = "Yüksek kalite ffmpeg Motor kullanırken farklı ses / video formatlarını medya koda" & _
    "lama için basit, kullanımı kolay bir araç."
        '
        'BtnTamam
        '
        Me.BtnTamam.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnTamam.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnTamam.Location = New System.Drawing.Point(223, 125)
        Me.BtnTamam.Name = "BtnTamam"
        Me.BtnTamam.Size = New System.Drawing.Size(75, 23)
        Me.BtnTamam.TabIndex = 0
        Me.BtnTamam.Text = "&Tamam"
        '
        'LblWebLink
        '
        Me.LblWebLink.AutoSize = True
        Me.LblWebLink.BackColor = System.Drawing.Color.Transparent
        Me.LblWebLink.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LblWebLink.Location = New System.Drawing.Point(3, 156)
        Me.LblWebLink.Name = "LblWebLink"
        Me.LblWebLink.Size = New System.Drawing.Size(122, 13)
        Me.LblWebLink.TabIndex = 1
        Me.LblWebLink.TabStop = True
        Me.LblWebLink.Text = "STEAM"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Sienna
        Me.Label1.Location = New System.Drawing.Point(131, 151)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(167, 18)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Label1"
        '
        'FrmHkk
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnTamam
        Me.ClientSize = New System.Drawing.Size(319, 187)
        Me.Controls.Add(Me.DuzenPaneli)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmHkk"
        Me.Padding = New System.Windows.Forms.Padding(9)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "BRIROREN Hakkında"
        Me.DuzenPaneli.ResumeLayout(False)
        Me.DuzenPaneli.PerformLayout()
        CType(Me.LogoPic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblWebLink As System.Windows.Forms.LinkLabel
    Friend WithEvents LogoPic As System.Windows.Forms.PictureBox
    Friend WithEvents LblEtiket As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
