Imports System.ComponentModel

Partial Public Class AnaFrm

    Dim KodlananKaynakAdı As String
    Dim KodlananHedefKlasorAdı As String
    ''' <summary>
    ''' Default thread count until a choice is made in tsComboSatirlari.
    ''' </summary>
    Dim KodlananKonuSayisi As Integer = System.Environment.ProcessorCount
    Dim KodlananExeKomut As String
    Dim KodlananPresetKomutYolu As String
    Dim KodlananFFMPEGYolu As String

    Dim ilerlemeBarDegeri As Integer

    'Set default variable values for the encoder's progress GUI
    Dim KodlamaPozisyonu As Integer = 0
    ''' <summary>
    ''' Total length of the input in whole seconds. It stays 0 until ffmpeg's Duration line has been
    ''' read.
    ''' </summary>
    Dim KodlamaSuresi As Integer = 0

    'Define variables for when objects will need to be called outside their own sub/functions
    Dim Surec As System.Diagnostics.Process
    Dim KodlamaAkisi As System.IO.StreamReader
    Dim MetinAkisi As String

    ''' <summary>
    ''' Read by KodlamaOlayindanCik to choose the cancelled or completed message.
    ''' </summary>
    Dim Kodlamaiptali As Boolean = False
    Dim KodlamaBaslangici As Boolean = False    'variable to store whether an encode process is running

    Dim BaslamaSuresi As Long   'Variable for holding an encode's start time
    Dim KalanSure As System.TimeSpan
    Dim OrtalamaSure As Double

    'Do variable holding for using full pathways
    Dim ffmpegYolu As String
    Dim x264MP4presetYolu As String


    'Variables to control form dragging
    Dim BaslamaYeriX As Integer
    Dim BaslamaYeriY As Integer
    Dim BirakmaYeriX As Integer
    Dim BirakmaYeriY As Integer

    'Startup and File save project settings
    Dim Cmbindexi As Integer

    'Current user name variable (for the windows account of the computer that runs the software)
    Public KullAdi As String = SystemInformation.UserName


    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub CheckForUpdates()


        If My.Computer.Network.IsAvailable = False Then
            Exit Sub
        End If
        ' From here on a failing line, such as a request that cannot reach the address, ends the check
        ' quietly.
        On Error GoTo GuncellemeYok
        Dim Request As System.Net.HttpWebRequest
        Dim Response As System.Net.HttpWebResponse
        Dim reader As System.IO.StreamReader
        Dim address As String
        address = My.Settings.GuncellemeAdresi & "surum.txt"  ' version text file

        Request = DirectCast(System.Net.WebRequest.Create(address), System.Net.HttpWebRequest)
        Response = DirectCast(Request.GetResponse(), System.Net.HttpWebResponse)

        reader = New System.IO.StreamReader(Response.GetResponseStream())
        Dim OnlineRead As String
        OnlineRead = reader.ReadToEnd()
        reader.Close()
        Response.Close()
        Dim VersiyonBilgisi As String = Application.ProductVersion

        ' surum.txt holds the version on offer; any other than the running one is an update.
        If OnlineRead.Contains(VersiyonBilgisi) = False Then
            MsgBox("Güncelleme Gelmiş Lütfen Yapınız...")
            Label1.Text = "Güncelleme Geldi"
            WebBrowser1.Navigate(My.Settings.GuncellemeAdresi & "setup.exe")

        End If
GuncellemeYok:
    End Sub


    ''' <summary>
    ''' Settings are saved even when the close is cancelled.
    ''' </summary>
    Private Sub AnaFrm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        'If an encoding proces is running ask if they are sure user wants to exit
        If KodlamaBaslangici = True Then
            ' Only Yes lets the form close. No and Cancel both keep it open, and No is the default
            ' button.
            If MessageBox.Show("Program hala kodlama işi yapıyor olabilir," + vbCrLf + "Çıkmak istiyor musun?", "   Hala Kodlama olabilir..", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then
                e.Cancel = True     'no cancels the close 
            End If
        End If

        'Save current settings
        My.Settings.KaynakDsyYolu = KaynakDosyaYoluTxt.Text
        My.Settings.HedefKlasorYolu = HedefKlasorYoluTxt.Text
        My.Settings.FormBoyutu = Me.Size
        My.Settings.Save()

    End Sub

    Private Sub AnaFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        If My.Computer.Network.IsAvailable = False Then
            MsgBox("Bilgisayarınız İnternete Bağlanamadı !")

        End If
        CheckForUpdates()
        ' GetSetting reads the per-user VB program settings in the registry. The fallback is the
        ' Videos folder under the current user's profile.
        HedefKlasorYoluTxt.Text = GetSetting(Application.ProductName, "Ayarlar", "Saklama Dizini", "C:\Users\" + KullAdi + "\Videos\")

        Try

            'setup ffmpeg if not in startup path
            If My.Computer.FileSystem.FileExists(My.Settings.ffMPegDsyYeri) Then
                ffmpegYolu = My.Settings.ffMPegDsyYeri
            Else
                ffmpegYolu = Application.StartupPath & "\ffmpeg.exe"
                My.Settings.ffMPegDsyYeri = ffmpegYolu
                My.Settings.Save()
            End If


            'setup the mp4 preset full path if not in the program's startup path
            If My.Computer.FileSystem.FileExists(My.Settings.x264PresetDsyYeri) Then
                x264MP4presetYolu = My.Settings.x264PresetDsyYeri
            Else
                x264MP4presetYolu = System.IO.Path.Combine(Application.StartupPath, "libx264-hq.ffpreset")
                My.Settings.x264PresetDsyYeri = x264MP4presetYolu
                My.Settings.Save()
            End If


            'Setup the combobox to display the last item selected for the file type
            CombodanUzantiSec.SelectedIndex = My.Settings.Comboindexi

            'Setup the combobox to display the encoder thread count
            tsComboSatirlari.SelectedIndex = 0


            'Setup the last settings for the show message and play sound after encoding option
            tsMesajGoster.Checked = My.Settings.MesajGoster
            tsSesliMesajVer.Checked = My.Settings.SesVer
            Me.Cursor = Cursors.Default

            'Show the help message on the first run of the program
            If My.Settings.ProgramsBaslangicinda = True Then
                MessageBox.Show("Bu program kullanımı çok kolay olacak şekilde Tasarlandı. Kodlama biçimi, uzantı seçilecek şekilde  Açılan kutu ile Kullanıcının uyarılması sağlandı." + vbCrLf + vbCrLf + "Örn:|'.avi'| seçerseniz - Kaynak medyanın kalite ayarlarını kullanırken  medya .avi formatında kodlanmış olacaktır." + vbCrLf + vbCrLf + "Örn 2 : |'.avi - hq'| Seçerseniz  - Bit hızı yüksek kalite ayarlarını kullanarak ve böyle devam ederken daha sonra medya avi formatında kodlanmış olacaktır." + vbCrLf + vbCrLf + "Örn 3: |'.mpg - dvd'| Seçerseniz - Yüksek kalite dvd ayarları ve çözünürlük kullanırken ardından ortam .mpg formatında kodlanmış olacaktır." + vbCrLf + vbCrLf + "MPEG4, Quicktime, vb. gibi en popüler medya formatlarının codecleri yoksa .." + "Bu web sitesini öneririz: 'http://www.codecguide.com/download_kl.htm'  Standart Temel sürümünü buradan indirebilirsiniz.", " İlk Başlama Yardım Mesajı...", MessageBoxButtons.OK, MessageBoxIcon.Information)
                My.Settings.ProgramsBaslangicinda = False
                CombodanUzantiSec.DroppedDown = True    'Open the combobox drop down automatically so user knows to select the file type first
            Else    'If not its the second time user has used th program and settings should be loaded

                'Loads Current Settings Saved To The User Settings File for this Windows account
                If Trim(My.Settings.KaynakDsyYolu) <> Nothing Then
                    KodlananKaynakAdı = My.Settings.KaynakDsyYolu
                    KaynakDosyaYoluTxt.Text = KodlananKaynakAdı
                    If KaynakDosyaYoluTxt.Text <> "" Then
                        KaynakSecBtn.Enabled = False
                    End If
                End If
                If Trim(My.Settings.HedefKlasorYolu) <> Nothing Then
                    KodlananHedefKlasorAdı = My.Settings.HedefKlasorYolu
                    HedefKlasorYoluTxt.Text = KodlananHedefKlasorAdı
                    'Code changes the encoding name to the full path with file name and extension
                    KodlananHedefKlasorAdı = My.Settings.HedefKlasorYolu & CombodanUzantiSec.SelectedItem.Substring(0, 4)

                End If

                ' A Height of 0 means no size has been saved yet, so the designer size is kept.
                If My.Settings.FormBoyutu.Height >= 1 Then
                    Me.Size = My.Settings.FormBoyutu
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "  Programı yükleme...", MessageBoxButtons.OK)
            tsBasla.Enabled = True
            tsiptal.Enabled = False
            Kodlamaiptali = True
        End Try

    End Sub


    Private Sub KlasorSecBtn_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' sender is late-bound, so Height comes from the clicked control at run time. The menu
            ' opens at the button's lower-left corner.
            cMnKlasorSecimi.Show(sender, New Point(0, sender.height), ToolStripDropDownDirection.BelowRight)
            'Show the context menu just below the button
        Else
            HedefKlasorYoluTxt.Text = GetSetting(Application.ProductName, "Ayarlar", "Saklama Dizini", "C:\Users\" + KullAdi + "\Videos\")
        End If

    End Sub

    Private Sub cDizinSec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cDizinSec.Click
        Using HedefKlasorDiyalogu As New FolderBrowserDialog
            Try
                With HedefKlasorDiyalogu
                    .Description = "Kodlanmış dosyayı kaydetmek için Dizin / Klasör Seç."
                    .ShowNewFolderButton = True

                    'Set the startup location for the dialog to the same directory that the HedefKlasorYoluTxt.Text filed is currently set to
                    If My.Computer.FileSystem.DirectoryExists(System.IO.Path.GetDirectoryName(HedefKlasorYoluTxt.Text)) Then
                        .SelectedPath = System.IO.Path.GetDirectoryName(HedefKlasorYoluTxt.Text)
                    End If
                End With

            Catch ex As Exception
                Me.Refresh()
                MessageBox.Show(ex.Message, " Hedef Seçimi Hatası", MessageBoxButtons.OK)
            Finally
                ' The dialog is shown in Finally, so it opens even after setup failed.
                If HedefKlasorDiyalogu.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' The file name part is kept and moved into the chosen folder.
                    ' "C:\Videos\clip_Encoded" with "D:\Out" becomes "D:\Out\clip_Encoded".
                    KodlananHedefKlasorAdı = System.IO.Path.Combine(HedefKlasorDiyalogu.SelectedPath, System.IO.Path.GetFileNameWithoutExtension(HedefKlasorYoluTxt.Text))
                    HedefKlasorYoluTxt.Text = KodlananHedefKlasorAdı
                    ' Only the folder is stored. It becomes the default for later target paths.
                    SaveSetting(Application.ProductName, "Ayarlar", "Saklama Dizini", HedefKlasorDiyalogu.SelectedPath)
                End If
            End Try
        End Using
    End Sub

    Private Sub cDosyaSec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cDosyaSec.Click
        Dim FileDlg As New SaveFileDialog
        Try

            With FileDlg

                .Title = "Video kaydetmek için dosya Adı Girin."
                .Filter = "Desteklenen Dosyalar (*.avi,*.flv,*.mp4,*.mpg,*.wmv)|*.avi;*.flv;*.mp4;*.wmv|" _
                    + "Tüm Dosyalar (*.*)|*.*"

                .AddExtension = False
                .DefaultExt = ""
                Dim HedefKlasorDosyaAdi As String = System.IO.Path.GetFileName(HedefKlasorYoluTxt.Text)
                ' Comparing with Nothing tests for a non-empty name.
                If HedefKlasorDosyaAdi <> Nothing Then .FileName = HedefKlasorDosyaAdi

                If HedefKlasorYoluTxt.Text <> Nothing Then
                    'if the output directory exists then open the save dialog box in that directory
                    If My.Computer.FileSystem.DirectoryExists(System.IO.Path.GetDirectoryName(HedefKlasorYoluTxt.Text)) Then .InitialDirectory = System.IO.Path.GetDirectoryName(HedefKlasorYoluTxt.Text)
                End If

            End With

        Catch ex As Exception
            MessageBox.Show(ex.Message, "  Hedef Seçimi Hatası", MessageBoxButtons.OK)

        Finally
            If FileDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' The extension is stripped because the encode routine appends the one for the
                ' selected format.
                KodlananHedefKlasorAdı = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(FileDlg.FileName), System.IO.Path.GetFileNameWithoutExtension(FileDlg.FileName))
                HedefKlasorYoluTxt.Text = KodlananHedefKlasorAdı

            End If
        End Try

    End Sub


    Private Sub KlasorSecBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles KlasorSecBtn.Click
        On Error Resume Next
        cMnKlasorSecimi.Show(sender, New Point(0, sender.height), ToolStripDropDownDirection.BelowRight)

    End Sub

    Private Sub HedefKlasorYoluTxt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HedefKlasorYoluTxt.TextChanged
        'Display the tool tip with the full filename for the output field
        tTip.SetToolTip(sender, sender.text)
    End Sub

    Private Sub KaynakDosyaYoluTxt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles KaynakDosyaYoluTxt.TextChanged
        'Display the tool tip with the full filename for the input field
        tTip.SetToolTip(sender, sender.text)

        ' Any change, including clearing the field, enables Start.
        tsBasla.Enabled = True

    End Sub


    Private Sub tsHakkinda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsHakkinda.Click
        FrmHkk.Top = Me.Top
        ' Aligns the right edges. A form at Left 100 and Width 614, with a dialog 300 wide, puts
        ' the dialog at 714 - 300 = 414.
        FrmHkk.Left = Me.Left + Me.Width - FrmHkk.Width
        FrmHkk.ShowDialog()
    End Sub

    Private Sub tsMnuClearAdvancedEncodeInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Clear the advanced encoding information text box
        txtFFMpegOutput.Clear()
    End Sub

    Private Sub CombodanUzantiSec_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CombodanUzantiSec.SelectedValueChanged
        'Save the selected file extension for the next time the program is used
        My.Settings.Comboindexi = CombodanUzantiSec.SelectedIndex
        My.Settings.Save()
    End Sub

    Private Sub tsMesajGoster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsMesajGoster.Click
        My.Settings.MesajGoster = tsMesajGoster.Checked
        My.Settings.Save()
    End Sub

    Private Sub tsSesliMesajVer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsSesliMesajVer.Click
        My.Settings.SesVer = tsSesliMesajVer.Checked
        My.Settings.Save()
    End Sub

    Private Sub tsUstToolTipBar_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tsUstToolTipBar.MouseDown

        'Set the starting value for where the mouse clicked down on this control
        BaslamaYeriX = e.X
        BaslamaYeriY = e.Y
    End Sub

    Private Sub tsUstToolTipBar_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tsUstToolTipBar.MouseMove

        ' The mouse position is relative to the toolbar, which moves with the form, so the offset
        ' from the press point is the move. Pressing at (10,5) and moving to (15,7) shifts the
        ' form by (5,2).
        BirakmaYeriX = e.X - BaslamaYeriX
        BirakmaYeriY = e.Y - BaslamaYeriY

        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.Location = New Point(BirakmaYeriX + Me.Location.X, BirakmaYeriY + Me.Location.Y)
        End If
    End Sub


    Private Sub tsBasla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsBasla.Click
        Try

            'This global setting is set so that one thread can talk to another ok without further issue
            Control.CheckForIllegalCrossThreadCalls = False


            'Reset the progress bar to 0
            tsPBKodlama.Value = 0
            tsPBKodlama.Visible = True

            'Set kodlamaiptali global variable to false
            Kodlamaiptali = False

            'Check if the output directory exists in case a drive was removed
            If My.Computer.FileSystem.DirectoryExists(System.IO.Path.GetDirectoryName(HedefKlasorYoluTxt.Text)) = False Then
                'Show an error message that the output directory no longer exists and abort the encode
                If MessageBox.Show("Hedef dosyaların üst dizin yolu - " + vbCrLf + vbCrLf + My.Computer.FileSystem.GetParentPath(HedefKlasorYoluTxt.Text) + vbCrLf + vbCrLf + "Yolun mevcut olduğundan emin olun....", "  Dizin Yolunu Bulamadı", MessageBoxButtons.OK, MessageBoxIcon.Error) <> Windows.Forms.DialogResult.Yes Then
                    Exit Sub
                End If
            End If

            'Check that ffmpeg is available before trying to run the encoding code
            If IO.File.Exists(My.Settings.ffMPegDsyYeri) = False Then
                If MessageBox.Show("Ffmpeg.exe nerede?: " & ffmpegYolu & vbCrLf & vbCrLf & "nerede ise araştırın?", "   Kritik Hata, Kodlama Kütüphane bulunamadı!", _
                    MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                    tsDsyAc.Enabled = True
                    Dim FileDlg As New OpenFileDialog
                    With FileDlg
                        .Title = "ffmpeg.exe' yi nerede bulabileceğimi göster.."
                        .Filter = "FFMPEG Dosya (*.exe)|ffmpeg.exe|" _
                        & "Tüm exe dosyalar (*.exe)|*.exe"

                        If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                            ffmpegYolu = .FileName
                            My.Settings.ffMPegDsyYeri = .FileName
                        End If
                    End With
                End If
                ' This exits even after a new path is picked, so Start must be pressed again.
                Exit Sub
            End If

            ' The target path gets the selected format's extension, as KodlamaOncesiUygulamalar gives it.
            KodlananHedefKlasorAdı = HedefKlasorYoluTxt.Text & CombodanUzantiSec.SelectedItem.Substring(0, 4)
            'If file exists and overwrite is not checked then ask the user if they want to overwrite or not
            If My.Computer.FileSystem.FileExists(KodlananHedefKlasorAdı) And tsAyniDsyVarUstuneYazsinmi.Checked = False Then
                DialogResult = MessageBox.Show("Çıkış dosyası zaten belirtilen yolda Var. Eski dosya üzerine yazmak istiyor musunuz?" + vbCrLf + vbCrLf + _
                "Seçenekler menüsünde oto-üstüne yazmak özelliğini kapatabilirsiniz." + vbCrLf + vbCrLf + "Başka Yazın / Eski Dosyayı değiştirin?", KodlananHedefKlasorAdı, _
                MessageBoxButtons.YesNoCancel, MessageBoxIcon.Information)

                If DialogResult = Windows.Forms.DialogResult.No Or DialogResult = Windows.Forms.DialogResult.Cancel Then
                    Exit Sub
                End If
            End If

            'Disable form input to limit things that can happen during encoding
            KodlamaBaslangici = True    'Set kodlamaBaslangici to True so that it cannot be end by the user unless intended
            sender.enabled = False      'Disable the start button during encoding
            ' Lets the disabled Start button repaint before the encode is set up.
            Application.DoEvents()

            'Call sub to prepare the encoding information.
            KodlamaOncesiUygulamalar()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Dönüştür düğmesinden ", MessageBoxButtons.OK)
        End Try
    End Sub

    Private Sub tsiptal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsiptal.Click
        'This is the routine or code required to kill the ffmpeg process that is encoding
        Try
            ' Surec is Nothing until the first encode has started, and may already have exited.
            If IsNothing(Surec) = False AndAlso Surec.HasExited = False Then
                'Set kodlamaiptali to true to terminate the progress bar display updating
                Kodlamaiptali = True
                Surec.Kill()    'This kills the process if it is running
                tsDurumLbl.Text = "Durum: Operasyon İptal Edildi!"
            End If

            'Set kodlamaBaslangici to False so that the code will not attempt to kill a ffmpeg process that is not running
            KodlamaBaslangici = False
            Kodlamaiptali = True    'Set kodlama complete routine to display message that encoding was canceled 
            tsBasla.Enabled = True  'Allow user to restart a new encode on selected file

            sender.enabled = False
        Catch ex As Exception
            MessageBox.Show(ex.Message, "  iptal edildi..", MessageBoxButtons.OK)
            sender.enabled = False
            tsBasla.Enabled = True
        End Try
    End Sub


    Private Sub tsDsyAc_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsDsyAc.ButtonClick
        Try
            If My.Computer.FileSystem.FileExists(KodlananHedefKlasorAdı) Then
                System.Diagnostics.Process.Start(KodlananHedefKlasorAdı)

            ElseIf My.Computer.FileSystem.FileExists(KodlananHedefKlasorAdı) = False Then
                MessageBox.Show("Kodlanmış dosya yolu bulunamıyor.Dosyanın geçerli olduğundan emin olun!", "  Dosya yok", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, " Dosya Aç, Varsayılan Program olmayabilir....", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try
    End Sub

    Private Sub tsDosyaAc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsDosyaAc.Click
        Try
            If My.Computer.FileSystem.FileExists(KodlananHedefKlasorAdı) Then
                System.Diagnostics.Process.Start(KodlananHedefKlasorAdı)

            ElseIf My.Computer.FileSystem.FileExists(KodlananHedefKlasorAdı) = False Then
                MessageBox.Show("Kodlanmış dosya yolu bulunamıyor!", "  Dosya yok", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "  Dosya Aç, Varsayılan Program olmayabilir....", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try
    End Sub

    Private Sub tsKlasorAc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsKlasorAc.Click
        Try
            If My.Computer.FileSystem.FileExists(KodlananHedefKlasorAdı) Then
                System.Diagnostics.Process.Start("explorer", "/select," & KodlananHedefKlasorAdı)

            ElseIf My.Computer.FileSystem.FileExists(KodlananHedefKlasorAdı) = False Then
                MessageBox.Show("Kodlanmış dosya yolu Yok." + vbCrLf + " Dosyanın geçerli olduğundan emin olun!", "  Dosya Yok...", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "  Klasör Aç...", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try
    End Sub

    Private Sub tsComboSatirlari_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsComboSatirlari.Click
        With tsComboSatirlari
            If .SelectedIndex = 0 Then
                KodlananKonuSayisi = System.Environment.ProcessorCount
            Else
                ' Only a start value. KodlamaOncesiUygulamalar sets the count again before each
                ' encode.
                KodlananKonuSayisi = .SelectedIndex + 1
            End If
        End With
    End Sub



    Private Sub KaynakSecBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KaynakSecBtn.Click
        CombodanUzantiSec.Visible = True
        Dim FileDlg As New OpenFileDialog
        Try
            With FileDlg
                .Title = "Yeniden kodlamak için Kaynak Video seçin"
                .Filter = "Desteklenen Video Dosyaları  (*.avi,*.dv,*.flv,*.mov,*.mp3,*.mp4,*.mpeg*.mpg,*.wav,*.wmv)|*.avi;*.dv;*.flv;*.mov;*.mp3;*.mp4;*.mpeg;*.mpg;*.wav;*.wmv|" _
                    + "Tüm Dosyalar (*.*)|*.*"

                Dim KaynakDosyaAdi As String = System.IO.Path.GetFileName(KaynakDosyaYoluTxt.Text)
                If KaynakDosyaAdi <> Nothing Then .FileName = KaynakDosyaAdi

                If KaynakDosyaYoluTxt.Text <> Nothing Then
                    If My.Computer.FileSystem.DirectoryExists(System.IO.Path.GetDirectoryName(KaynakDosyaYoluTxt.Text)) Then
                        .InitialDirectory = System.IO.Path.GetDirectoryName(KaynakDosyaYoluTxt.Text)
                        KaynakSecBtn.Enabled = False
                    End If
                End If
            End With

        Catch ex As Exception
            MessageBox.Show(ex.Message, " Medya seçme hatası", MessageBoxButtons.OK)

        Finally
            If FileDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                KodlananKaynakAdı = FileDlg.FileName
                KaynakDosyaYoluTxt.Text = KodlananKaynakAdı
                KaynakSecBtn.Enabled = False

                If tsHedefiOtomatikSeç.Checked = True Then
                    ' The text box set below governs the encode, because KodlamaOncesiUygulamalar
                    ' rebuilds the target path from it. "C:\in\clip.mov" gives the name
                    ' "clip_Encoded".
                    KodlananHedefKlasorAdı = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(KodlananKaynakAdı), System.IO.Path.GetFileNameWithoutExtension(KodlananKaynakAdı) & "_Encoded")
                    Dim OutputDefault As String = System.IO.Path.GetFileNameWithoutExtension(KodlananKaynakAdı) + "_Encoded"

                    'Set the output path to the saved target folder and the default output name
                    HedefKlasorYoluTxt.Text = GetSetting(Application.ProductName, "Ayarlar", "Saklama Dizini", "C:\Users\" + KullAdi + "\Videos\")
                    HedefKlasorYoluTxt.Text = System.IO.Path.Combine(HedefKlasorYoluTxt.Text, OutputDefault)
                    'Open the combobox drop down automatically so user knows to select the file type
                    CombodanUzantiSec.DroppedDown = True
                End If
            End If
        End Try
    End Sub

    Private Sub btnAcceptButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAcceptButton.Click
        'Hot key to start the encoding process
        tsBasla.PerformClick()
    End Sub

    Private Sub tsDegerSıfırla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsDegerSıfırla.Click
        DegerleriSil()
    End Sub

    Public Sub DegerleriSil()
        'Routine to remove all stuff from the form that shows infrmtn
        tsPBKodlama.Value = 0
        ' Clearing the text fires KaynakDosyaYoluTxt_TextChanged, which enables tsBasla. The line
        ' that disables it must stay after this one.
        KaynakDosyaYoluTxt.Text = ""
        HedefKlasorYoluTxt.Text = GetSetting(Application.ProductName, "Ayarlar", "Saklama Dizini", "C:\Users\" + KullAdi + "\Videos\")
        tsDahiliPozisyon.Text = "Pozisyon : n/a"
        tsUzunluk.Text = "Uzunluk: n/a"
        Lblilerleme.Text = "İlerleme barı: n/a %"
        LblKalanSure.Text = "Kalan Süre: n/a"
        LblSure.Text = "Geçen Süre : n/a"
        tsDurumLbl.Text = "Durum : Boşta"
        txtFFMpegOutput.Clear()

        'Set disabled form properties so user controls must be set
        KaynakSecBtn.Enabled = True
        tsBasla.Enabled = False
    End Sub

    ''' <summary>
    ''' This runs on the UI thread when ffmpeg exits, whether by finishing, failing or being killed.
    ''' </summary>
    Public Sub KodlamaOlayindanCik(ByVal sender As Object, ByVal e As System.EventArgs)
        'Routine to use when the encode has finished processing
        ' ffmpeg ends with a non-zero exit code when it fails, e.g. on a source it cannot read.
        If Kodlamaiptali = True OrElse sender.ExitCode <> 0 Then    'If the encoding is cancled or failed then display this message
            tsDurumLbl.Text = "Durum: Kodlama iptal edildi"
            If tsSesliMesajVer.Checked = True Then Beep()  'Play sound bip if user wants to hear it
            System.Threading.Thread.Sleep(500)
            If tsMesajGoster.Checked = True Then MessageBox.Show("Kodlama işlemi iptal edildi!", "  Kodlama iptal", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else    'not cancled so it must have completed
            tsDurumLbl.Text = "Durum: Tamamlandı!"
            If tsSesliMesajVer.Checked = True Then Beep()  'Play sound bip if user wants to hear it and message if desired
            System.Threading.Thread.Sleep(500)
            If tsMesajGoster.Checked = True Then
                MessageBox.Show("Kodlama işlemi tamamlandı!", "  Kodlama Bitti", MessageBoxButtons.OK, MessageBoxIcon.Information)
                tsBasla.Enabled = False
            End If
        End If

        'Disable the encoding in progress properties of the form
        KodlamaBaslangici = False
        tsBasla.Enabled = True
        tsiptal.Enabled = False

        ' DegerleriSil runs last, so tsBasla ends disabled whatever the lines above set.
        DegerleriSil()
    End Sub

    Public Sub KodlamaOncesiUygulamalar()
        'Routine that sets up the encoding infomation before the main encoding routine for the selected file

        tsDurumLbl.Text = "Durum: İşleniyor...."

        'Set the thread count for ffmpeg
        If tsComboSatirlari.SelectedIndex <= 0 Then
            KodlananKonuSayisi = System.Environment.ProcessorCount
        Else
            KodlananKonuSayisi = tsComboSatirlari.SelectedIndex
        End If

        ' The indexes follow the order of the items added to CombodanUzantiSec in the designer, 0
        ' to 16. With no selection no branch runs, and the command and target path keep their
        ' earlier values.
        With CombodanUzantiSec
            If .SelectedIndex = 0 Then
                '.avi - kaynak kalitesi ile
                KodlananHedefKlasorAdı = HedefKlasorYoluTxt.Text & ".avi"
                ' Both paths are quoted so spaces survive. -y makes ffmpeg overwrite without
                ' asking; the overwrite question is asked earlier in tsBasla_Click.
                KodlananExeKomut = "-threads " & KodlananKonuSayisi.ToString & " -i """ & KodlananKaynakAdı & """ -y """ & KodlananHedefKlasorAdı & """"

            ElseIf .SelectedIndex = 1 Then
                '.avi - yüksek bit hızı
                KodlananHedefKlasorAdı = HedefKlasorYoluTxt.Text & ".avi"
                KodlananExeKomut = "-threads " & KodlananKonuSayisi.ToString & " -i """ & KodlananKaynakAdı & """ -ab 192k -ar 44100 -b 2500k -y """ & KodlananHedefKlasorAdı & """"

            ElseIf .SelectedIndex = 2 Then
                '.flv - normal
                KodlananHedefKlasorAdı = HedefKlasorYoluTxt.Text & ".flv"
                ' The flv and wmv presets always pass -threads 1, whatever thread count is
                ' selected.
                KodlananExeKomut = "-threads 1 -i """ & KodlananKaynakAdı & """ -ar 44100 -y """ & KodlananHedefKlasorAdı & """"

            ElseIf .SelectedIndex = 3 Then
                '.flv - yüksek kalite
                KodlananHedefKlasorAdı = HedefKlasorYoluTxt.Text & ".flv"
                KodlananExeKomut = "-threads 1 -i """ & KodlananKaynakAdı & """ -b 2500k -ab 192000 -ar 44100 -y """ & KodlananHedefKlasorAdı & """"

            ElseIf .SelectedIndex = 4 Then
                '.mov - normal
                KodlananHedefKlasorAdı = HedefKlasorYoluTxt.Text & ".mov"
                KodlananExeKomut = "-threads " & KodlananKonuSayisi.ToString & " -i """ & KodlananKaynakAdı & """ -y """ & KodlananHedefKlasorAdı & """"

            ElseIf .SelectedIndex = 5 Then
                '.mov - yüksek kalite
                KodlananHedefKlasorAdı = HedefKlasorYoluTxt.Text & ".mov"
                KodlananExeKomut = "-threads " & KodlananKonuSayisi.ToString & " -i """ & KodlananKaynakAdı & """ -b 2500k -ab 192k -ar 44100 -y """ & KodlananHedefKlasorAdı & """"
            ElseIf .SelectedIndex = 6 Then
                '.mp3 - normal
                KodlananHedefKlasorAdı = HedefKlasorYoluTxt.Text & ".mp3"
                KodlananExeKomut = "-threads " & KodlananKonuSayisi.ToString & " -i """ & KodlananKaynakAdı & """ -ab 128k -ar 44100 -y """ & KodlananHedefKlasorAdı & """"

            ElseIf .SelectedIndex = 7 Then
                '.mp3 - yüksek kalite
                KodlananHedefKlasorAdı = HedefKlasorYoluTxt.Text & ".mp3"
                KodlananExeKomut = "-threads " & KodlananKonuSayisi.ToString & " -i """ & KodlananKaynakAdı & """ -ab 224k -ar 48000 -y """ & KodlananHedefKlasorAdı & """"
            ElseIf .SelectedIndex = 8 Then
                '.mp4 - normal
                KodlananHedefKlasorAdı = HedefKlasorYoluTxt.Text & ".mp4"
                KodlananExeKomut = "-threads " & KodlananKonuSayisi.ToString & " -i """ & KodlananKaynakAdı & """ -b 3000k -ar 44100 -ab 160k -y """ & KodlananHedefKlasorAdı & """"

            ElseIf .SelectedIndex = 9 Then
                '.mp4 - h.264 hazır ayar dosyası ile
                KodlananHedefKlasorAdı = HedefKlasorYoluTxt.Text & ".mp4"

                'Check that the libx264-hq.ffpreset exists before trying to use it
                If My.Computer.FileSystem.FileExists(My.Settings.x264PresetDsyYeri) = False Then
                    'If the file cannot be found then ask for the path
                    DialogResult = MessageBox.Show("libx264-hq.ffpreset dosya  yerini bulun " & My.Settings.x264PresetDsyYeri & " Hangi formatta kodlamak için gereklidir..", _
                        " .264 Dosya Bulunamadı!", MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                    If DialogResult = Windows.Forms.DialogResult.Yes Then
                        tsDsyAc.Enabled = True
                        Dim FileDlg As New OpenFileDialog
                        With FileDlg
                            .Title = "libx264-hq.ffpreset dosyasının yerini bulun."
                            .Filter = "LIBx264-hq.ffpreset Dosya (*.ffpreset)|libx264-hq.ffpreset|" _
                            & "Tüm Dosyalar (*.*)|*.*"

                            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                                'Set new path of the preset file for the x264preset's location
                                x264MP4presetYolu = .FileName
                                My.Settings.x264PresetDsyYeri = .FileName
                            Else
                                KodlamaBaslangici = False
                                tsiptal.Enabled = False
                                tsBasla.Enabled = True
                                Exit Sub
                            End If
                        End With
                    Else
                        KodlamaBaslangici = False
                        tsiptal.Enabled = False
                        tsBasla.Enabled = True
                        Exit Sub
                    End If
                End If
                'Quote the preset path for the ffmpeg command line
                x264MP4presetYolu = Chr(34) & My.Settings.x264PresetDsyYeri & Chr(34)
                KodlananExeKomut = "-threads " & KodlananKonuSayisi.ToString & " -i """ & KodlananKaynakAdı & """ -vcodec libx264 -fpre " & x264MP4presetYolu & " -b 4500k -ab 224k -ar 48000 -y """ & KodlananHedefKlasorAdı & """"

            ElseIf .SelectedIndex = 10 Then
                '.mpg - NTSC VCD
                KodlananHedefKlasorAdı = HedefKlasorYoluTxt.Text & ".mpg"
                KodlananExeKomut = "-threads " & KodlananKonuSayisi.ToString & " -i """ & KodlananKaynakAdı & """ -target ntsc-vcd -y """ & KodlananHedefKlasorAdı & """"

            ElseIf .SelectedIndex = 11 Then
                '.mpg - NTSC SVCD
                KodlananHedefKlasorAdı = HedefKlasorYoluTxt.Text & ".mpg"
                KodlananExeKomut = "-threads " & KodlananKonuSayisi.ToString & " -i """ & KodlananKaynakAdı & """ -target ntsc-svcd -y """ & KodlananHedefKlasorAdı & """"

            ElseIf .SelectedIndex = 12 Then
                '.mpg - NTSC DVD
                KodlananHedefKlasorAdı = HedefKlasorYoluTxt.Text & ".mpg"
                KodlananExeKomut = "-threads " & KodlananKonuSayisi.ToString & " -i """ & KodlananKaynakAdı & """ -target ntsc-dvd -y """ & KodlananHedefKlasorAdı & """"

            ElseIf .SelectedIndex = 13 Then
                '.wav - 16 bit PCM
                KodlananHedefKlasorAdı = HedefKlasorYoluTxt.Text & ".wav"
                KodlananExeKomut = "-threads " & KodlananKonuSayisi.ToString & " -i """ & KodlananKaynakAdı & """ -acodec pcm_s16le  -y """ & KodlananHedefKlasorAdı & """"

            ElseIf .SelectedIndex = 14 Then
                '.wav - 24 bit PCM, 48 kHz
                KodlananHedefKlasorAdı = HedefKlasorYoluTxt.Text & ".wav"
                KodlananExeKomut = "-threads " & KodlananKonuSayisi.ToString & " -i """ & KodlananKaynakAdı & """ -acodec pcm_s24le -ar 48000 -ab 192000 -y """ & KodlananHedefKlasorAdı & """"
            ElseIf .SelectedIndex = 15 Then
                '.wmv - normal
                KodlananHedefKlasorAdı = HedefKlasorYoluTxt.Text & ".wmv"
                KodlananExeKomut = "-threads 1 -i """ & KodlananKaynakAdı & """ -y """ & KodlananHedefKlasorAdı & """"

            ElseIf .SelectedIndex = 16 Then
                '.wmv - yüksek kalite
                KodlananHedefKlasorAdı = HedefKlasorYoluTxt.Text & ".wmv"
                KodlananExeKomut = "-threads 1 -i """ & KodlananKaynakAdı & """ -ab 192k -ar 44100 -b 2500k -y """ & KodlananHedefKlasorAdı & """"
            End If
        End With

        'Run the main encoding loop on the UI thread; it pumps the form's messages itself
        AnaKodlamaYap()
    End Sub


    Public Sub AnaKodlamaYap()

        Try
            'Set the target program to run; the previous one has exited
            If IsNothing(Surec) = False Then Surec.Dispose()
            Surec = New System.Diagnostics.Process
            ' KodlamaOlayindanCik is raised on the form's UI thread, the only one that may touch controls.
            Surec.SynchronizingObject = Me
            AddHandler Surec.Exited, AddressOf KodlamaOlayindanCik

            'Configure the ffmpeg process
            Surec.StartInfo.FileName = ffmpegYolu
            Surec.StartInfo.Arguments = KodlananExeKomut     'Assign the command for the encode process

            'Set command interface for the encode configuration
            Surec.StartInfo.CreateNoWindow = True
            ' Only standard error is read below, because ffmpeg writes its log and progress lines
            ' there. Redirection requires UseShellExecute to be False.
            Surec.StartInfo.RedirectStandardError = True
            Surec.StartInfo.RedirectStandardInput = True
            Surec.StartInfo.UseShellExecute = False

            'Hold the encoding start time in ticks
            Dim KodlamaBaslamaSuresi As Integer = System.Environment.TickCount


            'Start the encoding process
            Application.DoEvents()
            Surec.Start()
            tsDurumLbl.Text = "Durum : Kodlanıyor..."

            'ffmpeg writes its progress report to the standard error stream
            Dim KodlamaAkisi As System.IO.StreamReader = Surec.StandardError

            Do
                Application.DoEvents()
                ' Reset on every line, so the timer update below only runs for lines that carried
                ' a time= value.
                ilerlemeBarDegeri = 0             'Ensure current progress value is reset to zero

                'Read the next line of the ffmpeg log
                Dim MetinAkisi As String = KodlamaAkisi.ReadLine

                'Display the log line in the text box
                txtFFMpegOutput.AppendText(MetinAkisi & vbCrLf)

                Dim commaPosition As Integer
                Dim Hourstxt As String
                Dim Minutestxt As String
                Dim Secondstxt As String
                Dim duration As TimeSpan
                Dim timePosition As Integer
                Dim bitratePosition As Integer

                If LTrim(MetinAkisi).StartsWith("Duration:") Then
                    ' Cancel becomes available only once ffmpeg has printed the input duration.
                    tsiptal.Enabled = True  'Ensure that stop button is enabled
                    'Obtain the duration of the input file
                    commaPosition = MetinAkisi.IndexOf(",")
                    ' ffmpeg prints two leading spaces before "Duration: ", so the time starts at
                    ' index 12 and ends at the first comma. Example: "  Duration: 00:01:23.45,
                    ' start: 0.000000" gives commaPosition 22 and the text "00:01:23.45".
                    Dim durationText As String = MetinAkisi.Substring(12, commaPosition - 12)
                    'Split the hh:mm:ss duration into its parts
                    Hourstxt = Val(durationText.Substring(0, 2))
                    Minutestxt = Val(durationText.Substring(3, 2))
                    Secondstxt = Val(durationText.Substring(6, 2))
                    duration = New System.TimeSpan(Hourstxt, Minutestxt, Secondstxt)
                    tsUzunluk.Text = "Uzunluk: " & duration.ToString
                    ' This is a whole number of seconds, and it becomes the progress bar Maximum,
                    ' e.g. 83.
                    KodlamaSuresi = duration.TotalSeconds   'Total seconds of the file being processed
                    tsPBKodlama.Maximum = KodlamaSuresi     'Set the maximum of the progress bar to the total time
                    tsDahiliPozisyon.Text = "Pozisyon: ..."

                ElseIf MetinAkisi.Contains("time=") Then    'Obtain the current encoded time from the progress line
                    timePosition = MetinAkisi.IndexOf("time=")
                    bitratePosition = MetinAkisi.IndexOf("bitrate=", timePosition)
                    ' The value is the text between "time=" and "bitrate=", in seconds ("time=41.60") or,
                    ' from today's ffmpeg, as hh:mm:ss ("time=00:00:41.60"). Each part is read with Val,
                    ' which stops at the first other character; both give 41.6, and the Integer
                    ' assignment rounds it to 42.
                    For Each zamanParcasi As String In MetinAkisi.Substring(timePosition + 5, bitratePosition - timePosition - 5).Split(":"c)
                        ilerlemeBarDegeri = ilerlemeBarDegeri * 60 + Val(zamanParcasi)
                    Next

                    'Display the progress as a percentage
                    Lblilerleme.Text = "İlerleme Barı: " & Int(ilerlemeBarDegeri / KodlamaSuresi * 100) & "%"
                    ' ProgressBar.Value throws ArgumentOutOfRangeException when it is above
                    ' Maximum, so the position is capped at the total length.
                    If ilerlemeBarDegeri > KodlamaSuresi Then ilerlemeBarDegeri = KodlamaSuresi    'Ensure that progress bar does not exceed the total length
                    tsPBKodlama.Value = ilerlemeBarDegeri
                    tsDahiliPozisyon.Text = "Pozisyon: " & System.TimeSpan.FromSeconds(ilerlemeBarDegeri).ToString
                    Application.DoEvents()
                End If


                'Elapsed time since ffmpeg was started
                Dim KodlamaGecmisZamani As System.TimeSpan = System.TimeSpan.FromMilliseconds(System.Environment.TickCount - KodlamaBaslamaSuresi)

                'Update the timers only when the duration and the position are known
                If KodlamaSuresi >= 1 AndAlso ilerlemeBarDegeri >= 1 Then
                    'Average time per encoded second
                    OrtalamaSure = KodlamaGecmisZamani.TotalSeconds / tsPBKodlama.Value

                    'Estimated time remaining for the encoding task
                    KalanSure = System.TimeSpan.FromSeconds(OrtalamaSure * (tsPBKodlama.Maximum - tsPBKodlama.Value))

                    'Update elapsed encoding time label
                    LblSure.Text = "Geçen Süre:" & String.Format("{0:00}:{1:00}:{2:00}", Int(KodlamaGecmisZamani.TotalHours), KodlamaGecmisZamani.Minutes, KodlamaGecmisZamani.Seconds)

                    'Update estimated remaining encoding time label
                    LblKalanSure.Text = "Kalan Süre: " & String.Format("{0:00}:{1:00}:{2:00}", Int(KalanSure.TotalHours), KalanSure.Minutes, KalanSure.Seconds)
                End If

                'ffmpeg writes Lsize in its final report when the encode was successful
                If MetinAkisi.Contains("Lsize") Then
                    Kodlamaiptali = False
                End If
            Loop Until KodlamaAkisi.EndOfStream = True 'Repeat this loop until the end of the log has been reached

            ' Exited is raised only now that the whole log has been read, so the form is reset after it.
            Surec.EnableRaisingEvents = True
            Surec.WaitForExit()

        Catch ex As Exception
            tsBasla.Enabled = True
            tsiptal.Enabled = False
            Kodlamaiptali = True
            MessageBox.Show(ex.Message, "  Encoding_Main", MessageBoxButtons.OK)
        End Try
    End Sub


    Private Sub tsYardimMesajiAc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsYardimMesajiAc.Click
        MessageBox.Show("Bu program kullanımı çok kolay olacak şekilde Tasarlandı. Kodlama biçimi, uzantı seçilecek şekilde  Açılan kutu ile Kullanıcının uyarılması sağlandı." + vbCrLf + vbCrLf + "Örn:|'.avi'| seçerseniz - Kaynak medyanın kalite ayarlarını kullanırken  medya .avi formatında kodlanmış olacaktır." + vbCrLf + vbCrLf + "Örn 2 : |'.avi - hq'| Seçerseniz  - Bit hızı yüksek kalite ayarlarını kullanarak ve böyle devam ederken daha sonra medya avi formatında kodlanmış olacaktır." + vbCrLf + vbCrLf + "Örn 3: |'.mpg - dvd'| Seçerseniz - Yüksek kalite dvd ayarları ve çözünürlük kullanırken ardından ortam .mpg formatında kodlanmış olacaktır." + vbCrLf + vbCrLf + "MPEG4, Quicktime, vb. gibi en popüler medya formatlarının codecleri yoksa .." + "Bu web sitesini öneririz: https://2conv.com/tr/", " İlk Başlama Yardım Mesajı...", MessageBoxButtons.OK, MessageBoxIcon.Information)


    End Sub

    Private Sub pnlMain_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlMain.Paint

    End Sub
End Class
