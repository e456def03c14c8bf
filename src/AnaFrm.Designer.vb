<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AnaFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AnaFrm))
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.txtFFMpegOutput = New System.Windows.Forms.TextBox()
        Me.KaynakDosyaYoluTxt = New System.Windows.Forms.TextBox()
        Me.HedefKlasorYoluTxt = New System.Windows.Forms.TextBox()
        Me.HedefKlasorLbl = New System.Windows.Forms.Label()
        Me.KaynakYolLbl = New System.Windows.Forms.Label()
        Me.CombodanUzantiSec = New System.Windows.Forms.ComboBox()
        Me.GelismisKodlamaLbl = New System.Windows.Forms.Label()
        Me.btnAcceptButton = New System.Windows.Forms.Button()
        Me.tsUstToolTipBar = New System.Windows.Forms.ToolStrip()
        Me.LblKalanSure = New System.Windows.Forms.Label()
        Me.Lblilerleme = New System.Windows.Forms.Label()
        Me.LblSure = New System.Windows.Forms.Label()
        Me.BtnTrayCik = New System.Windows.Forms.Button()
        Me.tsDahiliPozisyon = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsPBKodlama = New System.Windows.Forms.ToolStripProgressBar()
        Me.tsUzunluk = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsDurumLbl = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsDurumBari = New System.Windows.Forms.StatusStrip()
        Me.tTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.cMnIconMenusu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsMnuMinimize = New System.Windows.Forms.ToolStripMenuItem()
        Me.cMnuMinimizeToTrayIcon = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsMnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.cMnKlasorSecimi = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsBasla = New System.Windows.Forms.ToolStripButton()
        Me.tsiptal = New System.Windows.Forms.ToolStripButton()
        Me.tsDsyAc = New System.Windows.Forms.ToolStripSplitButton()
        Me.tsDosyaAc = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsKlasorAc = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsSecenekler = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsHedefiOtomatikSeç = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsAyniDsyVarUstuneYazsinmi = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsKodlamaBitinceUyar = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsMesajGoster = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsSesliMesajVer = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsKonular = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsComboSatirlari = New System.Windows.Forms.ToolStripComboBox()
        Me.tsDegerSıfırla = New System.Windows.Forms.ToolStripButton()
        Me.tsYardim = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsYardimMesajiAc = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsHakkinda = New System.Windows.Forms.ToolStripMenuItem()
        Me.KaynakSecBtn = New System.Windows.Forms.Button()
        Me.cDizinSec = New System.Windows.Forms.ToolStripMenuItem()
        Me.cDosyaSec = New System.Windows.Forms.ToolStripMenuItem()
        Me.KlasorSecBtn = New System.Windows.Forms.Button()
        Me.pnlMain.SuspendLayout()
        Me.tsUstToolTipBar.SuspendLayout()
        Me.tsDurumBari.SuspendLayout()
        Me.cMnIconMenusu.SuspendLayout()
        Me.cMnKlasorSecimi.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlMain
        '
        Me.pnlMain.AutoSize = True
        Me.pnlMain.BackColor = System.Drawing.Color.Transparent
        Me.pnlMain.Controls.Add(Me.KlasorSecBtn)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.WebBrowser1)
        Me.pnlMain.Controls.Add(Me.txtFFMpegOutput)
        Me.pnlMain.Controls.Add(Me.KaynakDosyaYoluTxt)
        Me.pnlMain.Controls.Add(Me.HedefKlasorYoluTxt)
        Me.pnlMain.Controls.Add(Me.HedefKlasorLbl)
        Me.pnlMain.Controls.Add(Me.KaynakYolLbl)
        Me.pnlMain.Controls.Add(Me.CombodanUzantiSec)
        Me.pnlMain.Controls.Add(Me.GelismisKodlamaLbl)
        Me.pnlMain.Controls.Add(Me.btnAcceptButton)
        Me.pnlMain.Controls.Add(Me.tsUstToolTipBar)
        Me.pnlMain.Controls.Add(Me.LblKalanSure)
        Me.pnlMain.Controls.Add(Me.Lblilerleme)
        Me.pnlMain.Controls.Add(Me.KaynakSecBtn)
        Me.pnlMain.Controls.Add(Me.LblSure)
        Me.pnlMain.Controls.Add(Me.BtnTrayCik)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(0, 0)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(614, 262)
        Me.pnlMain.TabIndex = 82
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Cursor = System.Windows.Forms.Cursors.No
        Me.Label1.Font = New System.Drawing.Font("Microsoft Office Preview Font", 12.0!)
        Me.Label1.Location = New System.Drawing.Point(153, 165)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 21)
        Me.Label1.TabIndex = 106
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(591, 9)
        Me.WebBrowser1.MaximumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.TabIndex = 105
        Me.WebBrowser1.Visible = False
        '
        'txtFFMpegOutput
        '
        Me.txtFFMpegOutput.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFFMpegOutput.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFFMpegOutput.Location = New System.Drawing.Point(-2, 191)
        Me.txtFFMpegOutput.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtFFMpegOutput.Multiline = True
        Me.txtFFMpegOutput.Name = "txtFFMpegOutput"
        Me.txtFFMpegOutput.ReadOnly = True
        Me.txtFFMpegOutput.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtFFMpegOutput.Size = New System.Drawing.Size(613, 42)
        Me.txtFFMpegOutput.TabIndex = 98
        Me.txtFFMpegOutput.WordWrap = False
        '
        'KaynakDosyaYoluTxt
        '
        Me.KaynakDosyaYoluTxt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KaynakDosyaYoluTxt.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.KaynakDosyaYoluTxt.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.FileSystem
        Me.KaynakDosyaYoluTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.KaynakDosyaYoluTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KaynakDosyaYoluTxt.Location = New System.Drawing.Point(66, 65)
        Me.KaynakDosyaYoluTxt.Name = "KaynakDosyaYoluTxt"
        Me.KaynakDosyaYoluTxt.Size = New System.Drawing.Size(530, 20)
        Me.KaynakDosyaYoluTxt.TabIndex = 96
        '
        'HedefKlasorYoluTxt
        '
        Me.HedefKlasorYoluTxt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HedefKlasorYoluTxt.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.HedefKlasorYoluTxt.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.FileSystem
        Me.HedefKlasorYoluTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HedefKlasorYoluTxt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HedefKlasorYoluTxt.Location = New System.Drawing.Point(69, 135)
        Me.HedefKlasorYoluTxt.Name = "HedefKlasorYoluTxt"
        Me.HedefKlasorYoluTxt.Size = New System.Drawing.Size(527, 20)
        Me.HedefKlasorYoluTxt.TabIndex = 97
        '
        'HedefKlasorLbl
        '
        Me.HedefKlasorLbl.AutoSize = True
        Me.HedefKlasorLbl.BackColor = System.Drawing.Color.Transparent
        Me.HedefKlasorLbl.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HedefKlasorLbl.Location = New System.Drawing.Point(66, 117)
        Me.HedefKlasorLbl.Name = "HedefKlasorLbl"
        Me.HedefKlasorLbl.Size = New System.Drawing.Size(189, 15)
        Me.HedefKlasorLbl.TabIndex = 104
        Me.HedefKlasorLbl.Text = "Uzantı olmadan Hedef Yolu ve Adı"
        Me.tTip.SetToolTip(Me.HedefKlasorLbl, "Kodlanan Dosyayı Ekleme Yolu ve Adı")
        '
        'KaynakYolLbl
        '
        Me.KaynakYolLbl.AutoSize = True
        Me.KaynakYolLbl.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KaynakYolLbl.Location = New System.Drawing.Point(66, 47)
        Me.KaynakYolLbl.Name = "KaynakYolLbl"
        Me.KaynakYolLbl.Size = New System.Drawing.Size(110, 15)
        Me.KaynakYolLbl.TabIndex = 103
        Me.KaynakYolLbl.Text = "Kaynak Medya yolu"
        Me.tTip.SetToolTip(Me.KaynakYolLbl, "Kaynak Medya yolu")
        '
        'CombodanUzantiSec
        '
        Me.CombodanUzantiSec.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CombodanUzantiSec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CombodanUzantiSec.DropDownWidth = 85
        Me.CombodanUzantiSec.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CombodanUzantiSec.Items.AddRange(New Object() {".avi", ".avi - hd", ".flv", ".flv - hd", ".mov", ".mov - hd", ".mp3", ".mp3 - hq", ".mp4", ".mp4 - h.264_hd", ".mpg - vcd", ".mpg - svcd", ".mpg - dvd_hd", ".wav", ".wav - hd", ".wmv", ".wmv - hd"})
        Me.CombodanUzantiSec.Location = New System.Drawing.Point(496, 165)
        Me.CombodanUzantiSec.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CombodanUzantiSec.Name = "CombodanUzantiSec"
        Me.CombodanUzantiSec.Size = New System.Drawing.Size(100, 23)
        Me.CombodanUzantiSec.TabIndex = 85
        Me.tTip.SetToolTip(Me.CombodanUzantiSec, "Uzantısına göre istediğiniz biçimi seçin.")
        Me.CombodanUzantiSec.Visible = False
        '
        'GelismisKodlamaLbl
        '
        Me.GelismisKodlamaLbl.AutoSize = True
        Me.GelismisKodlamaLbl.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GelismisKodlamaLbl.Location = New System.Drawing.Point(0, 172)
        Me.GelismisKodlamaLbl.Name = "GelismisKodlamaLbl"
        Me.GelismisKodlamaLbl.Size = New System.Drawing.Size(147, 15)
        Me.GelismisKodlamaLbl.TabIndex = 102
        Me.GelismisKodlamaLbl.Text = "Gelişmiş Kodlama Bilgisi"
        '
        'btnAcceptButton
        '
        Me.btnAcceptButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAcceptButton.Location = New System.Drawing.Point(596, 105)
        Me.btnAcceptButton.Name = "btnAcceptButton"
        Me.btnAcceptButton.Size = New System.Drawing.Size(0, 0)
        Me.btnAcceptButton.TabIndex = 99
        Me.btnAcceptButton.Text = "Accept"
        Me.btnAcceptButton.UseVisualStyleBackColor = True
        '
        'tsUstToolTipBar
        '
        Me.tsUstToolTipBar.AutoSize = False
        Me.tsUstToolTipBar.BackColor = System.Drawing.SystemColors.Control
        Me.tsUstToolTipBar.Font = New System.Drawing.Font("Comic Sans MS", 9.0!)
        Me.tsUstToolTipBar.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsUstToolTipBar.ImageScalingSize = New System.Drawing.Size(28, 28)
        Me.tsUstToolTipBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsBasla, Me.tsiptal, Me.tsDsyAc, Me.tsSecenekler, Me.tsDegerSıfırla, Me.tsYardim})
        Me.tsUstToolTipBar.Location = New System.Drawing.Point(0, 0)
        Me.tsUstToolTipBar.Name = "tsUstToolTipBar"
        Me.tsUstToolTipBar.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.tsUstToolTipBar.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.tsUstToolTipBar.Size = New System.Drawing.Size(614, 40)
        Me.tsUstToolTipBar.Stretch = True
        Me.tsUstToolTipBar.TabIndex = 93
        Me.tsUstToolTipBar.Text = "ToolStrip1"
        '
        'LblKalanSure
        '
        Me.LblKalanSure.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblKalanSure.AutoEllipsis = True
        Me.LblKalanSure.BackColor = System.Drawing.Color.Transparent
        Me.LblKalanSure.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKalanSure.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.LblKalanSure.Location = New System.Drawing.Point(455, 47)
        Me.LblKalanSure.Name = "LblKalanSure"
        Me.LblKalanSure.Size = New System.Drawing.Size(141, 15)
        Me.LblKalanSure.TabIndex = 91
        Me.LblKalanSure.Text = "Kalan Süre :"
        Me.tTip.SetToolTip(Me.LblKalanSure, "Kalan kodlama süresini gösterir")
        '
        'Lblilerleme
        '
        Me.Lblilerleme.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lblilerleme.AutoEllipsis = True
        Me.Lblilerleme.BackColor = System.Drawing.Color.Transparent
        Me.Lblilerleme.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblilerleme.ForeColor = System.Drawing.Color.MediumSeaGreen
        Me.Lblilerleme.Location = New System.Drawing.Point(455, 116)
        Me.Lblilerleme.Name = "Lblilerleme"
        Me.Lblilerleme.Size = New System.Drawing.Size(141, 16)
        Me.Lblilerleme.TabIndex = 89
        Me.Lblilerleme.Text = "İlerleme barı :"
        Me.tTip.SetToolTip(Me.Lblilerleme, "Geçerli kodlama işi için ilerleme")
        '
        'LblSure
        '
        Me.LblSure.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSure.AutoEllipsis = True
        Me.LblSure.BackColor = System.Drawing.Color.Transparent
        Me.LblSure.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSure.ForeColor = System.Drawing.Color.Chocolate
        Me.LblSure.Location = New System.Drawing.Point(452, 88)
        Me.LblSure.Name = "LblSure"
        Me.LblSure.Size = New System.Drawing.Size(144, 15)
        Me.LblSure.TabIndex = 90
        Me.LblSure.Text = "Geçen Süre :"
        Me.tTip.SetToolTip(Me.LblSure, "Kodlama ile Geçen süre başladı.")
        '
        'BtnTrayCik
        '
        Me.BtnTrayCik.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnTrayCik.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnTrayCik.Location = New System.Drawing.Point(574, -189)
        Me.BtnTrayCik.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BtnTrayCik.Name = "BtnTrayCik"
        Me.BtnTrayCik.Size = New System.Drawing.Size(37, 25)
        Me.BtnTrayCik.TabIndex = 84
        Me.BtnTrayCik.Text = "Exit"
        Me.BtnTrayCik.UseVisualStyleBackColor = True
        Me.BtnTrayCik.Visible = False
        '
        'tsDahiliPozisyon
        '
        Me.tsDahiliPozisyon.AutoSize = False
        Me.tsDahiliPozisyon.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tsDahiliPozisyon.BorderStyle = System.Windows.Forms.Border3DStyle.RaisedInner
        Me.tsDahiliPozisyon.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.tsDahiliPozisyon.ForeColor = System.Drawing.Color.Green
        Me.tsDahiliPozisyon.Name = "tsDahiliPozisyon"
        Me.tsDahiliPozisyon.Size = New System.Drawing.Size(125, 22)
        Me.tsDahiliPozisyon.Text = "Pozisyon : "
        Me.tsDahiliPozisyon.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsDahiliPozisyon.ToolTipText = "Kodlama ilerlemesi"
        '
        'tsPBKodlama
        '
        Me.tsPBKodlama.Name = "tsPBKodlama"
        Me.tsPBKodlama.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.tsPBKodlama.Size = New System.Drawing.Size(150, 21)
        Me.tsPBKodlama.ToolTipText = "Geçerli Kodlama işlemi için ilerleme"
        Me.tsPBKodlama.Visible = False
        '
        'tsUzunluk
        '
        Me.tsUzunluk.AutoSize = False
        Me.tsUzunluk.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tsUzunluk.BorderStyle = System.Windows.Forms.Border3DStyle.RaisedInner
        Me.tsUzunluk.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.tsUzunluk.ForeColor = System.Drawing.Color.Blue
        Me.tsUzunluk.Name = "tsUzunluk"
        Me.tsUzunluk.Size = New System.Drawing.Size(130, 22)
        Me.tsUzunluk.Text = "Uzunluk :"
        Me.tsUzunluk.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsUzunluk.ToolTipText = "Dosyasının oynatma uzunluğu"
        '
        'tsDurumLbl
        '
        Me.tsDurumLbl.AutoSize = False
        Me.tsDurumLbl.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tsDurumLbl.BorderStyle = System.Windows.Forms.Border3DStyle.RaisedInner
        Me.tsDurumLbl.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.tsDurumLbl.ForeColor = System.Drawing.Color.Maroon
        Me.tsDurumLbl.Name = "tsDurumLbl"
        Me.tsDurumLbl.Size = New System.Drawing.Size(164, 22)
        Me.tsDurumLbl.Text = "Durum : Boşta"
        Me.tsDurumLbl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsDurumLbl.ToolTipText = "Kodlama işlemi ile ilgili çeşitli bilgileri gösterir"
        '
        'tsDurumBari
        '
        Me.tsDurumBari.BackColor = System.Drawing.SystemColors.Control
        Me.tsDurumBari.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.tsDurumBari.GripMargin = New System.Windows.Forms.Padding(0)
        Me.tsDurumBari.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.tsDurumBari.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsDurumLbl, Me.tsDahiliPozisyon, Me.tsUzunluk, Me.tsPBKodlama})
        Me.tsDurumBari.Location = New System.Drawing.Point(0, 235)
        Me.tsDurumBari.Name = "tsDurumBari"
        Me.tsDurumBari.Padding = New System.Windows.Forms.Padding(2, 0, 15, 0)
        Me.tsDurumBari.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.tsDurumBari.ShowItemToolTips = True
        Me.tsDurumBari.Size = New System.Drawing.Size(614, 27)
        Me.tsDurumBari.TabIndex = 86
        '
        'tTip
        '
        Me.tTip.AutoPopDelay = 10000
        Me.tTip.InitialDelay = 500
        Me.tTip.ReshowDelay = 100
        '
        'cMnIconMenusu
        '
        Me.cMnIconMenusu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsMnuMinimize, Me.cMnuMinimizeToTrayIcon, Me.ToolStripMenuItem1, Me.tsMnuExit})
        Me.cMnIconMenusu.Name = "cMnu"
        Me.cMnIconMenusu.Size = New System.Drawing.Size(168, 76)
        '
        'tsMnuMinimize
        '
        Me.tsMnuMinimize.Name = "tsMnuMinimize"
        Me.tsMnuMinimize.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tsMnuMinimize.Size = New System.Drawing.Size(167, 22)
        Me.tsMnuMinimize.Text = "Minimize"
        '
        'cMnuMinimizeToTrayIcon
        '
        Me.cMnuMinimizeToTrayIcon.Name = "cMnuMinimizeToTrayIcon"
        Me.cMnuMinimizeToTrayIcon.Size = New System.Drawing.Size(167, 22)
        Me.cMnuMinimizeToTrayIcon.Text = "Traya minimize et"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(164, 6)
        '
        'tsMnuExit
        '
        Me.tsMnuExit.AutoToolTip = True
        Me.tsMnuExit.Name = "tsMnuExit"
        Me.tsMnuExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tsMnuExit.Size = New System.Drawing.Size(167, 22)
        Me.tsMnuExit.Text = "Çık"
        '
        'cMnKlasorSecimi
        '
        Me.cMnKlasorSecimi.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cDizinSec, Me.cDosyaSec})
        Me.cMnKlasorSecimi.Name = "cMnuNotify"
        Me.cMnKlasorSecimi.Size = New System.Drawing.Size(169, 48)
        '
        'tsBasla
        '
        Me.tsBasla.AutoSize = False
        Me.tsBasla.Enabled = False
        Me.tsBasla.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.tsBasla.Image = My.Resources.Resources.tick
        Me.tsBasla.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsBasla.Name = "tsBasla"
        Me.tsBasla.Size = New System.Drawing.Size(100, 37)
        Me.tsBasla.Text = "Başlat"
        Me.tsBasla.ToolTipText = "Kodlama işlemini başlatmak için buraya tıklayın."
        '
        'tsiptal
        '
        Me.tsiptal.AutoSize = False
        Me.tsiptal.Enabled = False
        Me.tsiptal.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.tsiptal.Image = My.Resources.Resources.carpi
        Me.tsiptal.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsiptal.Name = "tsiptal"
        Me.tsiptal.Size = New System.Drawing.Size(70, 37)
        Me.tsiptal.Text = "iptal"
        Me.tsiptal.ToolTipText = "Bir kodlama işi yapılıyorsa, o zaman iptal etmek için buraya tıklayın."
        '
        'tsDsyAc
        '
        Me.tsDsyAc.AutoSize = False
        Me.tsDsyAc.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsDosyaAc, Me.tsKlasorAc})
        Me.tsDsyAc.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.tsDsyAc.Image = My.Resources.Resources.dosya_ac
        Me.tsDsyAc.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsDsyAc.Name = "tsDsyAc"
        Me.tsDsyAc.Size = New System.Drawing.Size(120, 37)
        Me.tsDsyAc.Text = "Video oynat"
        Me.tsDsyAc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tsDsyAc.ToolTipText = "Son oluşturrulan Dosya açılıp gösterilir"
        '
        'tsDosyaAc
        '
        Me.tsDosyaAc.Image = My.Resources.Resources.Folder_Win_Add
        Me.tsDosyaAc.Name = "tsDosyaAc"
        Me.tsDosyaAc.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.tsDosyaAc.Size = New System.Drawing.Size(196, 22)
        Me.tsDosyaAc.Text = "Dosya Aç"
        Me.tsDosyaAc.ToolTipText = "Bu biçim için varsayılan program ile kodlanmış dosya açılacaktır."
        '
        'tsKlasorAc
        '
        Me.tsKlasorAc.Image = My.Resources.Resources.klasor_ac
        Me.tsKlasorAc.Name = "tsKlasorAc"
        Me.tsKlasorAc.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.tsKlasorAc.Size = New System.Drawing.Size(196, 22)
        Me.tsKlasorAc.Text = "Klasör Aç"
        Me.tsKlasorAc.ToolTipText = "Dosya Saklama yeri için Klasör Aç"
        '
        'tsSecenekler
        '
        Me.tsSecenekler.AutoSize = False
        Me.tsSecenekler.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsHedefiOtomatikSeç, Me.tsAyniDsyVarUstuneYazsinmi, Me.tsKodlamaBitinceUyar, Me.tsKonular})
        Me.tsSecenekler.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.tsSecenekler.Image = My.Resources.Resources.setting
        Me.tsSecenekler.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsSecenekler.Name = "tsSecenekler"
        Me.tsSecenekler.Size = New System.Drawing.Size(120, 37)
        Me.tsSecenekler.Text = "Seçenekler"
        Me.tsSecenekler.ToolTipText = "Program seçeneklerini görüntülemek için tıklayın"
        '
        'tsHedefiOtomatikSeç
        '
        Me.tsHedefiOtomatikSeç.Checked = True
        Me.tsHedefiOtomatikSeç.CheckOnClick = True
        Me.tsHedefiOtomatikSeç.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsHedefiOtomatikSeç.Name = "tsHedefiOtomatikSeç"
        Me.tsHedefiOtomatikSeç.Size = New System.Drawing.Size(228, 22)
        Me.tsHedefiOtomatikSeç.Text = "Hedef Yeri Otomatik seç"
        Me.tsHedefiOtomatikSeç.ToolTipText = "İşaretlenirse  hedef dosya alındığı dizine Saklar"
        '
        'tsAyniDsyVarUstuneYazsinmi
        '
        Me.tsAyniDsyVarUstuneYazsinmi.Checked = True
        Me.tsAyniDsyVarUstuneYazsinmi.CheckOnClick = True
        Me.tsAyniDsyVarUstuneYazsinmi.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsAyniDsyVarUstuneYazsinmi.Name = "tsAyniDsyVarUstuneYazsinmi"
        Me.tsAyniDsyVarUstuneYazsinmi.Size = New System.Drawing.Size(228, 22)
        Me.tsAyniDsyVarUstuneYazsinmi.Text = "Mevcut Dosyanın üstüne Yaz"
        Me.tsAyniDsyVarUstuneYazsinmi.ToolTipText = "İşaretlendiğinde var olan dosya  üzerine sormadan yazar."
        '
        'tsKodlamaBitinceUyar
        '
        Me.tsKodlamaBitinceUyar.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsMesajGoster, Me.tsSesliMesajVer})
        Me.tsKodlamaBitinceUyar.Name = "tsKodlamaBitinceUyar"
        Me.tsKodlamaBitinceUyar.Size = New System.Drawing.Size(228, 22)
        Me.tsKodlamaBitinceUyar.Text = "Kodlama Bittiği zaman"
        Me.tsKodlamaBitinceUyar.ToolTipText = "Kodlama Bittiği zaman Ses veya Mesajla Uyarır"
        '
        'tsMesajGoster
        '
        Me.tsMesajGoster.CheckOnClick = True
        Me.tsMesajGoster.Name = "tsMesajGoster"
        Me.tsMesajGoster.Size = New System.Drawing.Size(147, 22)
        Me.tsMesajGoster.Text = "Mesaj Göster"
        Me.tsMesajGoster.ToolTipText = "Bir kodlama iş yapılırken, o zaman bir mesaj açılacaktır"
        '
        'tsSesliMesajVer
        '
        Me.tsSesliMesajVer.CheckOnClick = True
        Me.tsSesliMesajVer.Name = "tsSesliMesajVer"
        Me.tsSesliMesajVer.Size = New System.Drawing.Size(147, 22)
        Me.tsSesliMesajVer.Text = "Sesli Uyarı"
        Me.tsSesliMesajVer.ToolTipText = "Bir bittikten kodladığınızda, bir bip sesi sizin hoparlörlerden duyulur"
        '
        'tsKonular
        '
        Me.tsKonular.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsComboSatirlari})
        Me.tsKonular.Name = "tsKonular"
        Me.tsKonular.Size = New System.Drawing.Size(228, 22)
        Me.tsKonular.Text = "Kullanım Yardım Konuları"
        Me.tsKonular.Visible = False
        '
        'tsComboSatirlari
        '
        Me.tsComboSatirlari.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tsComboSatirlari.Items.AddRange(New Object() {"Auto Select", "1 - Satir", "2 - Satir", "3 - Satir", "4 - Satir", "5 - Satir", "6 - Satir", "7 - Satir", "8 - Satir"})
        Me.tsComboSatirlari.Name = "tsComboSatirlari"
        Me.tsComboSatirlari.Size = New System.Drawing.Size(90, 23)
        Me.tsComboSatirlari.ToolTipText = "Kullanmak için enkoder için iş parçacığı sayısını seçin."
        '
        'tsDegerSıfırla
        '
        Me.tsDegerSıfırla.AutoSize = False
        Me.tsDegerSıfırla.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.tsDegerSıfırla.Image = My.Resources.Resources.restart
        Me.tsDegerSıfırla.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.tsDegerSıfırla.Name = "tsDegerSıfırla"
        Me.tsDegerSıfırla.Size = New System.Drawing.Size(120, 37)
        Me.tsDegerSıfırla.Text = "Değerleri Sıfırla"
        Me.tsDegerSıfırla.ToolTipText = "Kodlamada gösterilen tüm işlemleri sıfırlar, siler"
        '
        'tsYardim
        '
        Me.tsYardim.AutoSize = False
        Me.tsYardim.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsYardim.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem3, Me.tsYardimMesajiAc, Me.tsHakkinda})
        Me.tsYardim.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tsYardim.Image = My.Resources.Resources.yardim
        Me.tsYardim.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsYardim.Name = "tsYardim"
        Me.tsYardim.Size = New System.Drawing.Size(60, 37)
        Me.tsYardim.Text = "Yardım"
        Me.tsYardim.ToolTipText = "Yardım menüsünü görmek için tıkla"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(157, 6)
        '
        'tsYardimMesajiAc
        '
        Me.tsYardimMesajiAc.Image = My.Resources.Resources.yardim_mesaji
        Me.tsYardimMesajiAc.Name = "tsYardimMesajiAc"
        Me.tsYardimMesajiAc.Size = New System.Drawing.Size(160, 22)
        Me.tsYardimMesajiAc.Text = "Yardım Mesajı"
        Me.tsYardimMesajiAc.ToolTipText = "Programı kullanma hakkında temel yardım mesajı görmek için tıklayınız"
        '
        'tsHakkinda
        '
        Me.tsHakkinda.Image = My.Resources.Resources.hakkinda
        Me.tsHakkinda.Name = "tsHakkinda"
        Me.tsHakkinda.Size = New System.Drawing.Size(160, 22)
        Me.tsHakkinda.Text = "Program Hakkında"
        Me.tsHakkinda.ToolTipText = "Program sürümü hakkında daha fazla bilgi görmek için tıklayın"
        '
        'KaynakSecBtn
        '
        Me.KaynakSecBtn.BackgroundImage = My.Resources.Resources.Folder_Win_Add
        Me.KaynakSecBtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.KaynakSecBtn.Location = New System.Drawing.Point(4, 48)
        Me.KaynakSecBtn.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.KaynakSecBtn.Name = "KaynakSecBtn"
        Me.KaynakSecBtn.Size = New System.Drawing.Size(56, 44)
        Me.KaynakSecBtn.TabIndex = 94
        Me.tTip.SetToolTip(Me.KaynakSecBtn, "Yeniden kodlanacak kaynak dosyası seçmek için buraya tıklayın.")
        Me.KaynakSecBtn.UseVisualStyleBackColor = False
        '
        'cDizinSec
        '
        Me.cDizinSec.Image = CType(resources.GetObject("cDizinSec.Image"), System.Drawing.Image)
        Me.cDizinSec.Name = "cDizinSec"
        Me.cDizinSec.Size = New System.Drawing.Size(168, 22)
        Me.cDizinSec.Text = "Hedef Klasör seç"
        Me.cDizinSec.ToolTipText = "Kodlanmış dosya Eklenen Hedef Klasör"
        '
        'cDosyaSec
        '
        Me.cDosyaSec.Image = CType(resources.GetObject("cDosyaSec.Image"), System.Drawing.Image)
        Me.cDosyaSec.Name = "cDosyaSec"
        Me.cDosyaSec.Size = New System.Drawing.Size(168, 22)
        Me.cDosyaSec.Text = "Hedef Dosya Seç.."
        Me.cDosyaSec.ToolTipText = "Kodlanmış dosya görmek için  seçin"
        '
        'KlasorSecBtn
        '
        Me.KlasorSecBtn.BackgroundImage = My.Resources.Resources.klasor_ac
        Me.KlasorSecBtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.KlasorSecBtn.Location = New System.Drawing.Point(4, 111)
        Me.KlasorSecBtn.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.KlasorSecBtn.Name = "KlasorSecBtn"
        Me.KlasorSecBtn.Size = New System.Drawing.Size(56, 44)
        Me.KlasorSecBtn.TabIndex = 107
        Me.tTip.SetToolTip(Me.KlasorSecBtn, "Yeniden kodlanacak kaynak dosyası seçmek için buraya tıklayın.")
        Me.KlasorSecBtn.UseVisualStyleBackColor = False
        '
        'AnaFrm
        '
        Me.AcceptButton = Me.btnAcceptButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.BtnTrayCik
        Me.ClientSize = New System.Drawing.Size(614, 262)
        Me.Controls.Add(Me.tsDurumBari)
        Me.Controls.Add(Me.pnlMain)
        Me.Font = New System.Drawing.Font("Comic Sans MS", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(700, 500)
        Me.MinimumSize = New System.Drawing.Size(630, 300)
        Me.Name = "AnaFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Video Dönüştürücü | BRIROREN"
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        Me.tsUstToolTipBar.ResumeLayout(False)
        Me.tsUstToolTipBar.PerformLayout()
        Me.tsDurumBari.ResumeLayout(False)
        Me.tsDurumBari.PerformLayout()
        Me.cMnIconMenusu.ResumeLayout(False)
        Me.cMnKlasorSecimi.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

End Sub
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents txtFFMpegOutput As System.Windows.Forms.TextBox
    Friend WithEvents tsUstToolTipBar As System.Windows.Forms.ToolStrip
    Friend WithEvents tsBasla As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsiptal As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsDsyAc As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents tsDosyaAc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsKlasorAc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsSecenekler As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsHedefiOtomatikSeç As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsKonular As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsComboSatirlari As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents HedefKlasorYoluTxt As System.Windows.Forms.TextBox
    Friend WithEvents Lblilerleme As System.Windows.Forms.Label
    Friend WithEvents KaynakSecBtn As System.Windows.Forms.Button
    Friend WithEvents CombodanUzantiSec As System.Windows.Forms.ComboBox
    Friend WithEvents KaynakDosyaYoluTxt As System.Windows.Forms.TextBox
    Friend WithEvents LblSure As System.Windows.Forms.Label
    Friend WithEvents BtnTrayCik As System.Windows.Forms.Button
    Friend WithEvents tsDahiliPozisyon As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsPBKodlama As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents tsUzunluk As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsDurumLbl As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsDurumBari As System.Windows.Forms.StatusStrip
    Friend WithEvents tTip As System.Windows.Forms.ToolTip
    Friend WithEvents cMnIconMenusu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents LblKalanSure As System.Windows.Forms.Label
    Friend WithEvents btnAcceptButton As System.Windows.Forms.Button
    Friend WithEvents tsAyniDsyVarUstuneYazsinmi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GelismisKodlamaLbl As System.Windows.Forms.Label
    Friend WithEvents cMnKlasorSecimi As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsMnuMinimize As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsMnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cMnuMinimizeToTrayIcon As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cDizinSec As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cDosyaSec As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsKodlamaBitinceUyar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsMesajGoster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsSesliMesajVer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsYardim As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsHakkinda As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsYardimMesajiAc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HedefKlasorLbl As System.Windows.Forms.Label
    Friend WithEvents KaynakYolLbl As System.Windows.Forms.Label
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsDegerSıfırla As System.Windows.Forms.ToolStripButton
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents KlasorSecBtn As System.Windows.Forms.Button

End Class
