''' <summary>
''' A help window that shows pages in an embedded WebBrowser, with home, back, forward, print,
''' minimize, help and close items on a tool strip, and that remembers its position, size and window
''' state in Reg under Key. Load seeds defaults, reads the stored values and applies them.
''' FormClosing writes them back. The aktuall flag decides whether size and state are saved and
''' whether moves are passed to Fu.FormMove; mnuTsMin_Click clears it only for the duration of its
''' own minimize.
''' </summary>
Friend Class Hilfe
    Public Const Key As String = NameOf(Hilfe)

    ''' <summary>
    ''' Stays False until Load has applied all stored bounds, so Move events raised by those
    ''' assignments do not call Fu.FormMove.
    ''' </summary>
    Public aktuall As Boolean

    Private Sub Hilfe_Load(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Load
        ' Seeds the keys read later in this method: W 1000, H 750, and 0 for state, top and left.
        Reg.Vorgabe(Key, "WS", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "W", 1000)
        Reg.Vorgabe(Key, "H", 750)

        Text = Sp.Hilfe(0) & Definitionen.Programm.Überschrift
        Visible = False
        ' Tooltips and the control box are shown only when the "mTT" setting is true.
        If CBool(Reg.Lesen("Einstellungen", "mTT")) Then
            ControlBox = True
            TT.Active = True
            mnuHome.ToolTipText = Sp.Hilfe(4)
            mnuZurück.ToolTipText = Sp.Hilfe(1)
            mnuVor.ToolTipText = Sp.Hilfe(2)
            mnuDrucken.ToolTipText = Sp.Hilfe(3)
            mnuTsMin.ToolTipText = Sp.Alle(27)
            mnuTsHilf.ToolTipText = Sp.Alle(28)
            mnuTsAus.ToolTipText = Sp.Alle(29)
        Else
            ControlBox = False
            TT.Active = False
        End If
        mnuTS.Cursor = Cursors.Hand
        Top = CInt(Reg.Lesen(Key, "T"))
        Left = CInt(Reg.Lesen(Key, "L"))
        Width = CInt(Reg.Lesen(Key, "W"))
        Height = CInt(Reg.Lesen(Key, "H"))
        ' The state is applied after the bounds, so a maximized or minimized window still restores
        ' to the stored normal bounds.
        WindowState = CType(CInt(Reg.Lesen(Key, "WS")), FormWindowState)
        aktuall = True
    End Sub
    Private Sub Hilfe_FormClosing(eventSender As Object, eventArgs As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Outside the Normal state, Left and Top do not give the normal position, so RestoreBounds
        ' is saved instead.
        Reg.Schreiben(Key, "L", If(WindowState = FormWindowState.Normal, Left, RestoreBounds.Left))
        Reg.Schreiben(Key, "T", If(WindowState = FormWindowState.Normal, Top, RestoreBounds.Top))
        If aktuall Then
            If WindowState = FormWindowState.Normal Then
                Reg.Schreiben(Key, "W", Width)
                Reg.Schreiben(Key, "H", Height)
            End If
            Reg.Schreiben(Key, "WS", CInt(WindowState))
        End If
    End Sub
    Private Sub Form_Move(sender As Object, e As EventArgs) Handles MyBase.Move
        If aktuall Then Fu.FormMove(Me)
    End Sub
    Private Sub Hilfe_HelpButtonClicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.HelpButtonClicked
        Dim HilfePfad As String = "hilfe.html"
        Fu.HilfeDateiStart(HilfePfad)
    End Sub
    Private Sub WebBrowser_Navigated(sender As Object, e As WebBrowserNavigatedEventArgs) Handles WebBrowser.Navigated
        mnuZurück.Enabled = WebBrowser.CanGoBack
        mnuVor.Enabled = WebBrowser.CanGoForward
        Dim Url As String = WebBrowser.Document.Url.AbsolutePath
        ' InStrRev gives the 1-based position of the last "/", which as a 0-based Substring start
        ' skips the slash: "/x/beschreibung.htm" gives 3 and "beschreibung.htm", which disables
        ' Home.
        If Url.Substring(InStrRev(Url, "/")) = "beschreibung.htm" Then
            mnuHome.Enabled = False
        Else
            mnuHome.Enabled = True
        End If
    End Sub
    Private Sub mnuHome_Click(sender As Object, e As EventArgs) Handles mnuHome.Click
        Dim HilfePfad As String = "beschreibung.htm"
        Fu.HilfeDateiStart(HilfePfad)
    End Sub
    Private Sub mnuZurück_Click(sender As Object, e As EventArgs) Handles mnuZurück.Click
        WebBrowser.GoBack()
    End Sub
    Private Sub mnuVor_Click(sender As Object, e As EventArgs) Handles mnuVor.Click
        WebBrowser.GoForward()
    End Sub
    Private Sub Drucken_Click(sender As Object, e As EventArgs) Handles mnuDrucken.Click
        WebBrowser.ShowPrintPreviewDialog()
    End Sub
    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        ' Clearing the flag keeps the Move raised by minimizing from calling Fu.FormMove.
        aktuall = False
        WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub
    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        Dim HilfePfad As String = "hilfe.html"
        Fu.HilfeDateiStart(HilfePfad)
    End Sub
    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Close()
    End Sub
    ''' <summary>
    ''' Mouse movement over the strip, the close item or the form itself calls Fu.FormVordergrund.
    ''' </summary>
    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles mnuTS.MouseMove, mnuTsAus.MouseMove, MyBase.MouseMove
        Fu.FormVordergrund(Me)
    End Sub
End Class
