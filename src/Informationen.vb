''' <summary>
''' Shows a news page, online from UrlNews or otherwise from the local Hilfe folder. Once loaded,
''' the page's INFO tag sizes the form, which slides up into the primary screen's bottom-right
''' corner; beenden slides it back down and closes. Tag holds the raised Top between handlers.
''' </summary>
Public Class Informationen

    Private Sub Informationen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Top = 3000
    End Sub

    Private Sub Informationen_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        If InternetOk() Then
            WebBrowser.Navigate(New Uri(UrlNews))
        Else
            WebBrowser.Navigate(New Uri(CStr(Lesen("Pfad", "Hilfe")) & "Info\News.html"))
        End If
    End Sub

    Private Sub WebBrowser_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles WebBrowser.DocumentCompleted
        Dim i, MonitorH, MonitorW, ih, ip As Integer
        Dim IsPrimary As Boolean
        Dim ScreensComposition As Object = Screen.AllScreens
        Dim sc As Screen
        Dim info As String
        Dim infos As Array
        For i = 0 To ScreensComposition.length - 1
            sc = ScreensComposition(i)
            IsPrimary = sc.Primary
            If IsPrimary Then
                MonitorH = sc.WorkingArea.Height
                MonitorW = sc.WorkingArea.Width
            End If
        Next
        info = WebBrowser.DocumentText.ToUpper
        ih = InStr(info, "<INFO")
        If ih = 0 Then Exit Sub
        ip = InStr(info.Substring(ih), ">")
        ' For example, with "<INFO 300 200>" at the start, ih is 1 and ip is 13, so Substring(6,
        ' 7) yields "300 200" as width and height.
        info = info.Substring(ih + 5, ip - 6)
        infos = info.Split(" ")
        Width = infos(0)
        Height = infos(1)
        Top = MonitorH
        Left = MonitorW - Width
        Tag = MonitorH - Height
        Visible = True

        ' Moves Top up two pixels per step from the working-area height to Tag.
        For i = Top To Tag Step -2
            Top = i
            Anhalten(0.01)
        Next
    End Sub

    Private Sub beenden_Click(sender As Object, e As EventArgs) Handles beenden.Click
        For i As Int16 = Top To Tag + Height Step 2
            Top = i
            Anhalten(0.01)
        Next
        Close()
    End Sub
End Class
