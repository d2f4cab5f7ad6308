' A Windows form that calls a SOAP service proxy and shows the returned strings in labels. The
' constructor points the form's single proxy at the URL from the ServiceUrl application setting.
' Each button handler then calls a helper that sets credentials on that same proxy and returns one
' remote operation's string.
Imports System.Net
Public Class Form1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' The field initializer has already built the proxy by this point, so this assignment
        ' replaces the default address the proxy's own constructor set.
        FenbedorWebService.Url = System.Configuration.ConfigurationManager.AppSettings("ServiceUrl")

    End Sub

    Public Shared Sub Main()
        ' My.Forms.Form1 is the project's default instance, so Main runs the message loop on that
        ' instance.
        Application.Run(My.Forms.Form1)
    End Sub

    Public FenbedorWebService As New WebReference.Service()


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Label1.Text = IniOku()

    End Sub

    Function IniOku() As String
        ' A new credential is attached before every call, so each helper works whichever one runs
        ' first.
        Dim kullanici_bilgi As New System.Net.NetworkCredential("administrator", "YOUR_PASSWORD")
        FenbedorWebService.Credentials = kullanici_bilgi
        IniOku = FenbedorWebService.IniFileOku()

    End Function

    Function KayitOku() As String
        Dim kullanici_bilgi As New System.Net.NetworkCredential("administrator", "YOUR_PASSWORD")
        FenbedorWebService.Credentials = kullanici_bilgi
        KayitOku = FenbedorWebService.Kayit_Oku_Deneme()

    End Function

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        Label2.Text = JsonOku()

    End Sub

    Function JsonOku() As String
        Dim kullanici_bilgi As New System.Net.NetworkCredential("administrator", "YOUR_PASSWORD")
        FenbedorWebService.Credentials = kullanici_bilgi
        JsonOku = FenbedorWebService.getjSon()

    End Function
End Class
