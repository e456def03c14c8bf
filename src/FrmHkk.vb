' Fills the caption and labels from the assembly's info when the form loads, then adds up the size
' of every file under the startup folder and shows the total in megabytes. Its link opens a fixed
' web address, and closing the form gives focus back to AnaFrm.
Imports System.IO

Public NotInheritable Class FrmHkk

    Private Sub FrmHkk_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        '   Form kapaı ana form a odaklın
        AnaFrm.Focus()
    End Sub

    Private Sub FrmHkk_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Başlık ayarla 
        Dim uygulamaAdi As String
        ' With no title set, the assembly name minus any extension is used, so the caption never
        ' reads just "About ".
        If My.Application.Info.Title <> "" Then
            uygulamaAdi = My.Application.Info.Title
        Else
            uygulamaAdi = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = String.Format("About {0}", uygulamaAdi)

        '   Hakkında yazı alanınları dolduldu
        LblProgEtiketi.Text = My.Application.Info.ProductName
        LblVersiyon.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)

        LblEtiket.Text = My.Application.Info.Copyright
        LblSrktAdi.Text = My.Application.Info.CompanyName
        BilgiTxt.Text = My.Application.Info.Description

        '   Dosya boyutu alanına program boyutunu hesaplar
        ProgramBoyutunuBul()

    End Sub

    Private Sub BtnTamam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTamam.Click
        Me.Close()

    End Sub

    Private Sub LblWebLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LblWebLink.LinkClicked
        Try
            ' Any failure to launch the address is caught and shown in a warning box instead of
            ' escaping the click handler.
            Process.Start("https://profile.example/id/ornek-kullanici/")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "  Web Açılış Sorunu", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''proğramın boyutunu alan fonksiyon
    Public Sub ProgramBoyutunuBul()
        Dim mSize As Double
        Dim startDirectory As String = Application.StartupPath
        Dim di As New DirectoryInfo(startDirectory)

        Dim aryFi As FileInfo() = di.GetFiles("*.*", SearchOption.AllDirectories)
        Dim fi As FileInfo
        Dim mToplamBoyut As Long = 0
        For Each fi In aryFi
            mToplamBoyut += fi.Length
        Next
        ' Converts bytes to binary megabytes, e.g. 5,767,168 bytes / 1,048,576 = 5.5.
        mSize = mToplamBoyut / (1024 * 1024)

        ' Banker's rounding turns 5.5 into 6 but 4.5 into 4, and FormatNumber with 0 decimals adds
        ' group separators.
        Label1.Text = "Program Boyutu :" & FormatNumber(Math.Round(mSize, MidpointRounding.ToEven), 0) & " MB"

    End Sub

End Class
