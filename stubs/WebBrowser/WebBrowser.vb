' Stand-in for System.Windows.Forms.WebBrowser, compiled into SelroNex when not building on Windows:
' Mono's own control sends no request and shows nothing here (it needs a browser engine Debian does
' not ship). It has the members the program's forms use. Navigate fetches http(s) addresses with
' WebClient and reads file addresses and plain paths from disk; DocumentText holds what came back and
' the control shows it as plain text. Navigate with a new window shows it in a window of its own.

Namespace Global.System.Windows.Forms

    Public Class WebBrowser
        Inherits Control

        Private ReadOnly txtPage As New RichTextBox With {.ReadOnly = True, .Dock = DockStyle.Fill}
        Private strDocumentText As String = ""

        Public Sub New()
            Controls.Add(txtPage)
        End Sub

        Public Property DocumentText As String
            Get
                Return strDocumentText
            End Get
            Set(ByVal value As String)
                strDocumentText = If(value, "")
                txtPage.Text = strDocumentText
            End Set
        End Property

        Public Sub Navigate(ByVal urlString As String)
            DocumentText = ""
            If urlString.StartsWith("http://", StringComparison.OrdinalIgnoreCase) OrElse urlString.StartsWith("https://", StringComparison.OrdinalIgnoreCase) Then
                txtPage.Text = "Loading " & urlString
                Dim objClient As New Net.WebClient
                AddHandler objClient.DownloadStringCompleted, Sub(sender As Object, e As Net.DownloadStringCompletedEventArgs)
                                                                  If e.Error Is Nothing Then DocumentText = e.Result Else txtPage.Text = urlString & ": " & e.Error.Message
                                                                  objClient.Dispose()
                                                              End Sub
                objClient.DownloadStringAsync(New Uri(urlString))
            Else
                ' "file:\\" & path, as the program builds its help addresses, or a plain path.
                Dim strPath As String = urlString
                If strPath.StartsWith("file:", StringComparison.OrdinalIgnoreCase) Then strPath = strPath.Substring(5).TrimStart("\"c)
                strPath = strPath.Replace("\"c, IO.Path.DirectorySeparatorChar)
                If IO.File.Exists(strPath) Then DocumentText = IO.File.ReadAllText(strPath) Else txtPage.Text = strPath & ": file not found"
            End If
        End Sub

        ''' <summary>A new window shows in a window of its own.</summary>
        Public Sub Navigate(ByVal urlString As String, ByVal newWindow As Boolean)
            If Not newWindow Then
                Navigate(urlString)
                Return
            End If
            Dim objWindow As New Form With {.Text = urlString, .Size = New Drawing.Size(800, 600)}
            Dim objBrowser As New WebBrowser With {.Dock = DockStyle.Fill}
            objWindow.Controls.Add(objBrowser)
            objWindow.Show()
            objBrowser.Navigate(urlString)
        End Sub

    End Class

End Namespace
