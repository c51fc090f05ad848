' Shows a picture control, Bild, that the user zooms with the mouse wheel and pans by dragging,
' with a centered Info label for messages. Load applies registry defaults under Key, then restores
' the window bounds and fits Bild via ZoomGrenzen. FormClosing writes the bounds back under the
' same Key. InfoTextAnzeigen is the single path for showing or hiding the label. The aktuall flag
' decides whether Move events reach Fu.FormMove.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Windows.Forms

Friend Class ZoomWmf

    Public Const Key As String = "ZoomWMF"
    Public aktuall As Boolean   'nichts zu sehen, wenn minimiert

    ''' <summary>
    ''' Holds the mouse position inside Bild captured on MouseDown; Bild_MouseMove uses it as the
    ''' grab offset while dragging.
    ''' </summary>
    Private BL(1) As Short        'Bildlage

    Private Sub ZoomWmf_Load(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Load

        'Registry-Vorgaben
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Vorgabe(Key, "W", 500)
        Reg.Vorgabe(Key, "H", 400)

        Text = Sp.Zoom(0) & Programm.Überschrift

        'Beschriftungen
        mnuTsZoomGrenzen.Text = Sp.Zoom(3)

        Me.Visible = False

        ' When the mTT setting is false, the control box is hidden and tooltips are disabled,
        ' leaving the menu items for minimizing, help and closing.
        If CBool(Reg.Lesen("Einstellungen", "mTT")) Then

            ControlBox = True
            TT.Active = True
            mnuTsMin.ToolTipText = Sp.Alle(27)
            mnuTsHilf.ToolTipText = Sp.Alle(28)
            mnuTsAus.ToolTipText = Sp.Alle(29)

            TT.SetToolTip(Bild, Sp.Zoom(1) & vbNewLine & Sp.Zoom(2))

        Else

            ControlBox = False
            TT.Active = False

        End If

        Left = CInt(Reg.Lesen(Key, "L"))
        Top = CInt(Reg.Lesen(Key, "T"))
        Width = CInt(Reg.Lesen(Key, "W"))
        Height = CInt(Reg.Lesen(Key, "H"))

        mnuTS.Cursor = Cursors.Hand
        ZoomGrenzen()
        InfoTextAnzeigen("", 0)
        ' This is set only after Left and Top are assigned, so the Move events those assignments
        ' raise during loading skip Fu.FormMove.
        aktuall = True  'Für Sichern Bildlagekorrektur

    End Sub

    Private Sub ZoomWmf_HelpButton_Clicked(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.HelpButtonClicked
        Dim HTM As String = "zoomfenster.htm"
        Fu.HilfeDateiStart(HTM)
    End Sub

    Private Sub ZoomWMF_FormClosing(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' While minimized, Bounds describes the minimized window, so RestoreBounds is saved
        ' instead to keep the normal position and size.
        Dim R As Rectangle = If(WindowState = FormWindowState.Minimized, RestoreBounds, Bounds)
        Reg.Schreiben(Key, "L", R.Left)
        Reg.Schreiben(Key, "T", R.Top)
        Reg.Schreiben(Key, "W", R.Width)
        Reg.Schreiben(Key, "H", R.Height)

    End Sub

    Private Sub ZoomWmf_Move(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Move
        If aktuall = True Then Fu.FormMove(Me)
    End Sub

    Private Sub ZoomWmf_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize

        ' Centers Bild and Info on the form's outer size, shifted up and left by fixed pixel
        ' amounts.
        Bild.Left = CInt(Me.Width / 2 - Bild.Width / 2 - 8)
        Bild.Top = CInt(Me.Height / 2 - Bild.Height / 2 - 32)

        Info.Left = CInt(Me.Width / 2 - Info.Width / 2 - 8)
        Info.Top = CInt(Me.Height / 2 - Info.Height / 2 - 32)

    End Sub

    Private Sub ZoomWmf_MouseWheel(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Bild.MouseWheel

        ZoomBereich: 'Verhinderung zu starker Vergößerung oder Verkleinerung
        '======================================================================
        If e.Delta < 0 Then

            ' Shrinks by 10% while either side exceeds 100. The Left shift of 0.1·X keeps the
            ' point under the cursor fixed. Example: Width 500, e.X 200 gives Width 450 and Left
            ' +20, so that point lands at Left+20+180 = Left+200 as before.
            If Bild.Width > 100 Or Bild.Height > 100 Then

                Bild.Width = CInt(Bild.Width - Bild.Width * 0.1)
                Bild.Height = CInt(Bild.Height - Bild.Height * 0.1)
                Bild.Left = CInt(Bild.Left + e.X * 0.1)
                Bild.Top = CInt(Bild.Top + e.Y * 0.1)
                InfoTextAnzeigen("", 0)

            Else

                ' Only once both sides are at or below 100 does the red limit message appear
                ' instead of shrinking.
                InfoTextAnzeigen(Sp.Zoom(4), 1)

            End If

        Else

            ' Grows by 10% while either side is below 6000. Example: Width 1000, e.X 300 gives
            ' Width 1100 and Left −30, keeping the point under the cursor in place.
            If Bild.Width < 6000 Or Bild.Height < 6000 Then

                Bild.Width = CInt(Bild.Width + Bild.Width * 0.1)
                Bild.Height = CInt(Bild.Height + Bild.Height * 0.1)
                Bild.Left = CInt(Bild.Left - e.X * 0.1)
                Bild.Top = CInt(Bild.Top - e.Y * 0.1)
                InfoTextAnzeigen("", 0)

            Else

                InfoTextAnzeigen(Sp.Zoom(5), 1)

            End If

        End If
        '======================================================================
        'ZommBereich

    End Sub

    'Bildbewegung
    '=======================================================================================
    Private Sub ZoomWmf_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Bild.MouseDown

        Bild.Cursor = Cursors.Hand
        BL(0) = CShort(e.X)
        BL(1) = CShort(e.Y)

    End Sub

    Private Sub ZoomWmf_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Bild.MouseUp
        Bild.Cursor = Cursors.Cross
    End Sub

    Private Sub Bild_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Bild.MouseMove

        ' Any pressed button drags. e.X stays relative to Bild, which moves with the cursor, so
        ' each event shifts Bild by the distance from the grab point.
        If e.Button <> 0 Then

            Bild.Left = Bild.Left + e.X - BL(0)
            Bild.Top = Bild.Top + e.Y - BL(1)

        End If

    End Sub
    '=======================================================================================

    Private Sub mnuTsZoomGrenzen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsZoomGrenzen.Click
        ZoomGrenzen()
    End Sub

    Private Sub mnuTsMin_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsMin.Click
        ' Cleared so the Move events raised by minimizing skip Fu.FormMove, then set again once
        ' the window is minimized.
        aktuall = False
        Me.WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub

    Private Sub mnuTsHilf_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsHilf.Click
        Dim HTM As String = "zoomfenster.htm"
        Fu.HilfeDateiStart(HTM)
    End Sub

    Private Sub mnuTsAus_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsAus.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Undoes all zooming and panning: Bild goes to the top-left corner and is sized to the form
    ''' minus fixed margins. Any message is hidden.
    ''' </summary>
    Private Sub ZoomGrenzen()

        Bild.Top = 0
        Bild.Left = 0

        Bild.Width = Me.Width - 16
        Bild.Height = Me.Height - 64

        InfoTextAnzeigen("", 0)

    End Sub

    ''' <summary>
    ''' Farbe 0 sets black and 1 sets red; other values keep the current color. An empty Msg hides
    ''' Info; otherwise Info is shown and centered as in Resize.
    ''' </summary>
    Private Sub InfoTextAnzeigen(ByVal Msg As String, ByVal Farbe As Short)

        Select Case Farbe

            Case 0 : Info.ForeColor = Color.Black
            Case 1 : Info.ForeColor = Color.Red

        End Select

        If Msg = "" Then

            Info.Visible = False

        Else

            Info.Visible = True
            Info.Text = Msg

            Info.Left = CInt(Me.Width / 2 - Info.Width / 2 - 8)
            Info.Top = CInt(Me.Height / 2 - Info.Height / 2 - 32)

        End If

    End Sub
#Region "Windows Form-Designer generierter Code "

    ''' <summary>
    ''' Mouse movement over Bild, the menu or the form itself passes this form to
    ''' Fu.FormVordergrund.
    ''' </summary>
    Private Sub FormVordergrund(ByVal sender As Object, ByVal e As EventArgs) Handles _
        Bild.MouseMove, mnuTS.MouseMove, Me.MouseMove

        Fu.FormVordergrund(Me)

    End Sub

#End Region
End Class
