' Fills the position-entry window's row captions and tooltips, shows or hides its row panels,
' computes a minimum window height and switches the form between 2D and 3D entry. AnzeigeAK first
' calls LiWahlLesen, then reads PosDatenSteuerung.Zeile row by row, using each row's NamenAlias
' or, when that is empty, the same index of Sp.PosListe. It sums the heights of the visible
' panels, stores the total under Key as "Hmin" and returns it. The Pos2D and Pos3D check boxes
' decide both which controls AnzeigeAK shows and which routine PosEinfügen hands the insert to.
Partial Public Class Pos
    Inherits System.Windows.Forms.Form

#Region "Fenster direkt"
    ''' <summary>
    ''' Returns the same height it writes to the registry as "Hmin", so callers can size the form
    ''' without reading it back.
    ''' </summary>
    Private Function AnzeigeAK() As Double
        LiWahlLesen()

        ' Row 0 differs from the other rows: an alias only becomes E_0's tooltip and leaves
        ' E_0.Text unchanged, while the list fallback sets E_0.Text directly. Whenever Pos2D or
        ' Pos3D is checked, the mode switch below overwrites E_0.Text anyway.
        If Not PosDatenSteuerung.Zeile(0).NamenAlias = "" Then
            ' hier wird ein Auswahltext eingetragen
            TT.SetToolTip(E_0, PosDatenSteuerung.Zeile(0).NamenAlias)
        Else
            E_0.Text = Sp.PosListe(0)
        End If
        If Not PosDatenSteuerung.Zeile(1).NamenAlias = "" Then
            ET_1.Text = PosDatenSteuerung.Zeile(1).NamenAlias
        Else
            ET_1.Text = Sp.PosListe(1)
        End If
        If Not PosDatenSteuerung.Zeile(2).NamenAlias = "" Then
            ET_2.Text = PosDatenSteuerung.Zeile(2).NamenAlias
        Else
            ET_2.Text = Sp.PosListe(2)
        End If
        If Not PosDatenSteuerung.Zeile(3).NamenAlias = "" Then
            ET_3.Text = PosDatenSteuerung.Zeile(3).NamenAlias
        Else
            ET_3.Text = Sp.PosListe(3)
        End If
        If Not PosDatenSteuerung.Zeile(4).NamenAlias = "" Then
            ET_4.Text = PosDatenSteuerung.Zeile(4).NamenAlias
        Else
            ET_4.Text = Sp.PosListe(4)
        End If
        If Not PosDatenSteuerung.Zeile(5).NamenAlias = "" Then
            ET_5.Text = PosDatenSteuerung.Zeile(5).NamenAlias
        Else
            ET_5.Text = Sp.PosListe(5)
        End If
        If Not PosDatenSteuerung.Zeile(6).NamenAlias = "" Then
            ET_6.Text = PosDatenSteuerung.Zeile(6).NamenAlias
        Else
            ET_6.Text = Sp.PosListe(6)
        End If
        If Not PosDatenSteuerung.Zeile(7).NamenAlias = "" Then
            ET_7.Text = PosDatenSteuerung.Zeile(7).NamenAlias
        Else
            ET_7.Text = Sp.PosListe(7)
        End If
        If Not PosDatenSteuerung.Zeile(8).NamenAlias = "" Then
            ET_8.Text = PosDatenSteuerung.Zeile(8).NamenAlias
        Else
            ET_8.Text = Sp.PosListe(8)
        End If

        ' Rows 9, 11, 13, 15, 18 and 20 only get tooltips, and only when the "mTT" setting
        ' converts to True. Otherwise the tooltips they already have stay as they are. CBool
        ' throws if the stored value is a string it cannot convert.
        If CBool(Reg.Lesen("Einstellungen", "mTT")) = True Then
            ' Row 9's text goes onto three controls, E_9, E_9a and E_9b, so all three show the
            ' same hint.
            If Not PosDatenSteuerung.Zeile(9).NamenAlias = "" Then
                TT.SetToolTip(E_9, PosDatenSteuerung.Zeile(9).NamenAlias)
                TT.SetToolTip(E_9a, PosDatenSteuerung.Zeile(9).NamenAlias)
                TT.SetToolTip(E_9b, PosDatenSteuerung.Zeile(9).NamenAlias)
            Else
                TT.SetToolTip(E_9, Sp.PosListe(9))
                TT.SetToolTip(E_9a, Sp.PosListe(9))
                TT.SetToolTip(E_9b, Sp.PosListe(9))
            End If

            If Not PosDatenSteuerung.Zeile(11).NamenAlias = "" Then
                TT.SetToolTip(E_11, PosDatenSteuerung.Zeile(11).NamenAlias)
            Else
                TT.SetToolTip(E_11, Sp.PosListe(11))
            End If

            If Not PosDatenSteuerung.Zeile(13).NamenAlias = "" Then
                TT.SetToolTip(E_13, PosDatenSteuerung.Zeile(13).NamenAlias)
            Else
                TT.SetToolTip(E_13, Sp.PosListe(13))
            End If
            If Not PosDatenSteuerung.Zeile(15).NamenAlias = "" Then
                TT.SetToolTip(E_15, PosDatenSteuerung.Zeile(15).NamenAlias)
            Else
                TT.SetToolTip(E_15, Sp.PosListe(15))
            End If

            If Not PosDatenSteuerung.Zeile(18).NamenAlias = "" Then
                TT.SetToolTip(E_18, PosDatenSteuerung.Zeile(18).NamenAlias)
            Else
                TT.SetToolTip(E_18, Sp.PosListe(18))
            End If
            If Not PosDatenSteuerung.Zeile(20).NamenAlias = "" Then
                TT.SetToolTip(E_20, PosDatenSteuerung.Zeile(20).NamenAlias)
            Else
                TT.SetToolTip(E_20, Sp.PosListe(20))
            End If

        End If
        If Not PosDatenSteuerung.Zeile(10).NamenAlias = "" Then
            ET_10.Text = PosDatenSteuerung.Zeile(10).NamenAlias
        Else
            ET_10.Text = Sp.PosListe(10)
        End If
        If Not PosDatenSteuerung.Zeile(12).NamenAlias = "" Then
            ET_12.Text = PosDatenSteuerung.Zeile(12).NamenAlias
        Else
            ET_12.Text = Sp.PosListe(12)
        End If
        If Not PosDatenSteuerung.Zeile(14).NamenAlias = "" Then
            ET_14.Text = PosDatenSteuerung.Zeile(14).NamenAlias
        Else
            ET_14.Text = Sp.PosListe(14)
        End If

        If Not PosDatenSteuerung.Zeile(16).NamenAlias = "" Then
            ET_16.Text = PosDatenSteuerung.Zeile(16).NamenAlias
        Else
            ET_16.Text = Sp.PosListe(16)
        End If

        If Not PosDatenSteuerung.Zeile(17).NamenAlias = "" Then
            ET_17.Text = PosDatenSteuerung.Zeile(17).NamenAlias
        Else
            ET_17.Text = Sp.PosListe(17)
        End If

        If Not PosDatenSteuerung.Zeile(19).NamenAlias = "" Then
            ET_19.Text = PosDatenSteuerung.Zeile(19).NamenAlias
        Else
            ET_19.Text = Sp.PosListe(19)
        End If

        If Not PosDatenSteuerung.Zeile(21).NamenAlias = "" Then
            ET_21.Text = PosDatenSteuerung.Zeile(21).NamenAlias
        Else
            ET_21.Text = Sp.PosListe(21)
        End If
        If Not PosDatenSteuerung.Zeile(22).NamenAlias = "" Then
            ET_22.Text = PosDatenSteuerung.Zeile(22).NamenAlias
        Else
            ET_22.Text = Sp.PosListe(22)
        End If


        ' Only these rows have a panel switched here. Rows 9, 11, 13, 15, 18 and 20 keep whatever
        ' visibility they already had.
        P0.Visible = PosDatenSteuerung.Zeile(0).Sichtbar
        P1.Visible = PosDatenSteuerung.Zeile(1).Sichtbar
        P2.Visible = PosDatenSteuerung.Zeile(2).Sichtbar
        P3.Visible = PosDatenSteuerung.Zeile(3).Sichtbar
        P4.Visible = PosDatenSteuerung.Zeile(4).Sichtbar
        P5.Visible = PosDatenSteuerung.Zeile(5).Sichtbar
        P6.Visible = PosDatenSteuerung.Zeile(6).Sichtbar
        P7.Visible = PosDatenSteuerung.Zeile(7).Sichtbar
        P8.Visible = PosDatenSteuerung.Zeile(8).Sichtbar

        P10.Visible = PosDatenSteuerung.Zeile(10).Sichtbar
        P12.Visible = PosDatenSteuerung.Zeile(12).Sichtbar
        P14.Visible = PosDatenSteuerung.Zeile(14).Sichtbar
        P16.Visible = PosDatenSteuerung.Zeile(16).Sichtbar

        P17.Visible = PosDatenSteuerung.Zeile(17).Sichtbar
        P19.Visible = PosDatenSteuerung.Zeile(19).Sichtbar
        P21.Visible = PosDatenSteuerung.Zeile(21).Sichtbar
        P22.Visible = PosDatenSteuerung.Zeile(22).Sichtbar


        ' HF starts at 0. Testing Sichtbar instead of each panel's Visible property keeps the sum
        ' correct before the form is shown, because Visible reads False while a parent is hidden.
        Dim HF As Integer
        If PosDatenSteuerung.Zeile(0).Sichtbar Then HF += P0.Height
        If PosDatenSteuerung.Zeile(1).Sichtbar Then HF += P1.Height
        If PosDatenSteuerung.Zeile(2).Sichtbar Then HF += P2.Height
        If PosDatenSteuerung.Zeile(3).Sichtbar Then HF += P3.Height
        If PosDatenSteuerung.Zeile(4).Sichtbar Then HF += P4.Height
        If PosDatenSteuerung.Zeile(5).Sichtbar Then HF += P5.Height
        If PosDatenSteuerung.Zeile(6).Sichtbar Then HF += P6.Height
        If PosDatenSteuerung.Zeile(7).Sichtbar Then HF += P7.Height
        If PosDatenSteuerung.Zeile(8).Sichtbar Then HF += P8.Height

        If PosDatenSteuerung.Zeile(10).Sichtbar Then HF += P10.Height
        If PosDatenSteuerung.Zeile(12).Sichtbar Then HF += P12.Height
        If PosDatenSteuerung.Zeile(14).Sichtbar Then HF += P14.Height
        ' Row 16 adds a fixed 150 instead of P16.Height, so changing that panel's height does not
        ' change the minimum.
        If PosDatenSteuerung.Zeile(16).Sichtbar Then HF += 150

        If PosDatenSteuerung.Zeile(17).Sichtbar Then HF += P17.Height
        If PosDatenSteuerung.Zeile(19).Sichtbar Then HF += P19.Height
        If PosDatenSteuerung.Zeile(21).Sichtbar Then HF += P21.Height
        If PosDatenSteuerung.Zeile(22).Sichtbar Then HF += P22.Height


        ' mnuTS.Height is counted twice, then P30 and a constant 39 are added. Example: visible
        ' rows 0 and 1 at 30 and 25, row 16 visible, mnuTS at 24 and P30 at 40 give
        ' 30+25+150+24+24+40+39 = 332.
        HF += mnuTS.Height

        HF += mnuTS.Height
        HF += P30.Height

        HF += 39

        ' "Hmin" is written before the mode switch. 3D mode only disables P1 and does not hide it,
        ' so the stored height is the same in both modes.
        Reg.Schreiben(Key, "Hmin", HF)

        ' Select Case True runs the first case that is True, so Pos2D wins if both boxes are
        ' checked. If neither is checked, no branch runs and E_0 keeps the text and image it
        ' already had.
        Select Case True
            Case Pos2D.Checked
                E_0.Image = Nothing
                ' The separator is read from the registry on every call, so a changed setting
                ' applies the next time the window is refreshed.
                TI.Trennzeichen = CStr(Reg.Lesen("PosEi", "Trennzeichen"))
                ' In 2D mode, E_0 shows the position text that PositionsTextErstellen builds from
                ' TI with that separator.
                E_0.Text = CStr(PositionsTextErstellen(TI))
                B_1.Visible = True
                PosPlus1.Visible = True
                PosListe.Visible = True
                PosPlusAutomatisch.Visible = True
                B_5.Visible = True
                mGB.Visible = True
                GruppeBearbeiten.Visible = True
                ZkEin.Visible = True
                Zk.Visible = True
                P1.Enabled = True

            Case Pos3D.Checked
                ' A "WA" value of 0 clears the picture and 1 to 8 select the matching Pos3D
                ' resource. Any other value matches no case and leaves the previous image on E_0.
                Select Case CInt(Reg.Lesen("PosEI", "WA"))
                    Case 0
                        E_0.Image = Nothing
                    Case 1
                        E_0.Image = My.Resources.Pos3D_1
                    Case 2
                        E_0.Image = My.Resources.Pos3D_2
                    Case 3
                        E_0.Image = My.Resources.Pos3D_3
                    Case 4
                        E_0.Image = My.Resources.Pos3D_4
                    Case 5
                        E_0.Image = My.Resources.Pos3D_5
                    Case 6
                        E_0.Image = My.Resources.Pos3D_6
                    Case 7
                        E_0.Image = My.Resources.Pos3D_7
                    Case 8
                        E_0.Image = My.Resources.Pos3D_8
                End Select
                ' In 3D mode, E_0 copies E_1's current text, the 2D-only buttons, lists and group
                ' controls are hidden, and P1 is disabled.
                E_0.Text = E_1.Text
                B_1.Visible = False
                PosPlus1.Visible = False
                PosListe.Visible = False
                PosPlusAutomatisch.Visible = False
                B_5.Visible = False
                mGB.Visible = False
                GruppeBearbeiten.Visible = False
                ZkEin.Visible = False
                Zk.Visible = False
                P1.Enabled = False
        End Select
        ' E_0.Text is saved after every call, whichever branch ran or if none ran.
        Reg.Schreiben(Key, "E_0", E_0.Text)

        ' The Integer HF widens to Double on return.
        Return (HF)

    End Function
    ''' <summary>
    ''' Sends the insert to the 2D or 3D routine, passing wiederholen through unchanged.
    ''' </summary>
    Private Sub PosEinfügen(wiederholen As Boolean)
        ' The same rule as in AnzeigeAK applies: Pos2D takes precedence, and with neither box
        ' checked nothing is inserted.
        Select Case True
            Case Pos2D.Checked
                PosEinfügen2D(wiederholen)
            Case Pos3D.Checked
                PosEinfügen3D(wiederholen)
        End Select


    End Sub
#End Region


End Class
