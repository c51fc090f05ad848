' Handles the first start and every later launch of the application. On the first start it
' initialises, reads the current language and, only if that succeeds, shows the optional FA
' dialog, sets layer defaults, checks the version type and dispatches the command line. If the
' language read fails, LizenzArtNr is set to -1, which makes dispatch return at once.
' StartFunktionProgramm picks a command from the licence number and argument count, then runs a
' counted online update check whose counter lives in the registry value UpZ.
Namespace My
Partial Friend Class MyApplication

    Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup

        ' Init runs before the language is read, so anything the later steps use must already be
        ' set up here.
        Init()

        If AktuelleSpracheEinlesen() Then
            ' The dialog is shown only when the registry value "BeimStartPrüfen1" equals 1, and
            ' before layer defaults are applied.
            If Reg.Lesen("Einstellungen", "BeimStartPrüfen1") = 1 Then
                FA.ShowDialog()
            End If

            LV.LayerVorgaben(False)

            VersionsArtPrüfen(True)

            StartFunktionProgramm(e.CommandLine)
        Else
            ' PM2020SP : Die Aktuelle-Sprache-Datei "AktuelleSprache.PmX" wurde nicht gefunden. PM2020SP wird nach dem Start des PM2020SP beendet.
            Programm.LizenzArtNr = -1
        End If
    End Sub

    Private Sub MyApplication_StartupNextInstance(ByVal sender As Object, ByVal e As ApplicationServices.StartupNextInstanceEventArgs) Handles Me.StartupNextInstance
        ' Arguments from a further launch are dropped while BegrüßungStart is visible.
        If BegrüßungStart.Visible = False Then
            StartFunktionProgramm(e.CommandLine)
            WinViewAllesLöschen()
        End If
    End Sub

    Private Sub StartFunktionProgramm(ByVal CommandLine As Object)
        Select Case Programm.LizenzArtNr
            ' Returning here also skips the update check at the end.
            Case -1  ' Einen Binary / .net Komponneten
                Exit Sub

            Case 0, 1   ' DEMO, Update
                ' Any exception from the dialog is swallowed, so startup continues.
                Try
                    BegrüßungStart.ShowDialog()
                Catch ex As Exception

                End Try

                ' LizenzArtNr is read again after the dialog, so UE starts only if it is not -1 at
                ' this point.
                If Programm.LizenzArtNr <> -1 Then
                    StarteBefehl("", "UE", "")
                End If

            Case Else
                Dim readOnlyCollection As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
                ' CommandLine arrives as Object and is assigned to a string collection, as both
                ' startup event args supply one.
                readOnlyCollection = CommandLine

                Dim programmModuls As String = ""
                Dim programmAufgabe As String = ""

                ' No arguments opens fixed windows or falls back to UE; one argument is a module
                ' code; two are module and task; three or more start nothing.
                Select Case readOnlyCollection.Count
                    Case 0 'Normaler Start
                        If FixFensterÖffnen() = False Then
                            StarteBefehl("", "UE", "")
                        End If

                    Case 1 ' Programm über default doppelklicken starten  + "PP","PR","PV","PT","PK","PI","PG"
                        programmModuls = readOnlyCollection.Item(0).ToString
                        programmAufgabe = ""

                        ' Licence 12 with "P_TE" shows the info message, while licence 14 starts
                        ' it; licences 1 to 10 accept any module.
                        Select Case Programm.LizenzArtNr
                            Case 11, 12, 13

                                Select Case programmModuls
                                    Case "V_NE", "P_BS", "P_AL", "O_LA", "O_LS", "O_EI"
                                        StarteBefehl("", programmModuls, programmAufgabe)
                                    Case Else
                                        MsgBox(Te(44) & vbNewLine & Te(45) & vbNewLine & programmModuls & "  " & programmAufgabe, vbInformation, "PM-Info")
                                End Select

                            Case 14, 15, 16
                                Select Case programmModuls
                                    Case "P_TE", "O_LA", "O_LS", "O_EI"
                                        StarteBefehl("", programmModuls, programmAufgabe)
                                    Case Else
                                        MsgBox(Te(44) & vbNewLine & Te(45) & vbNewLine & programmModuls & "  " & programmAufgabe, vbInformation, "PM-Info")
                                End Select

                            Case 1 To 10
                                StarteBefehl("", programmModuls, programmAufgabe)
                            Case Else
                                MsgBox(Te(44) & vbNewLine & Te(45) & vbNewLine & programmModuls & "  " & programmAufgabe, vbInformation, "PM-Info")

                        End Select

                    Case 2 ' Programm über Command-Line starten
                        programmModuls = readOnlyCollection.Item(0).ToString
                        programmAufgabe = readOnlyCollection.Item(1).ToString

                        StarteBefehl("", programmModuls, programmAufgabe)

                End Select
        End Select

        ' UpZ counts starts and is written back each time; the online check runs only once it
        ' exceeds 50, e.g. 50 becomes 51, and the next start checks.
        If CBool(Reg.Lesen("Einstellungen", "UpdatePrüfen")) = True Then
            Dim Uprüf As Short = CShort(Reg.Lesen("Einstellungen", "UpZ"))
            Dim s As String
            Dim sD As Array
            Dim sA As Array

            If Uprüf > 50 Then
                If InternetOk() Then
                    Übersicht.mnuOnlineAnzeige.Visible = True

                    Anhalten(0.1)
                    s = Strato.UpdateDateiLesen()
                    ' Leaving here skips writing UpZ, so the check repeats on the next start.
                    If s = "" Then Exit Sub

                    sD = s.Split(vbCrLf)

                    sD = sD(0).ToString.Split(".")
                    sA = System.Windows.Forms.Application.ProductVersion.Split(".")

                    Select Case CInt(sD(0))
                        Case Is > CInt(sA(0))   ' Version 
                            StartFunktionUpdateAnzeige()
                        Case Is = CInt(sA(0))
                            Select Case CInt(sD(1))
                                Case Is > CInt(sA(1))   ' Feature 
                                    StartFunktionUpdateAnzeige()
                                Case Is = CInt(sA(1))
                                    Select Case CInt(sD(2))
                                        Case Is > CInt(sA(2))   ' Information 
                                            StartFunktionUpdateAnzeige()
                                        Case Is = CInt(sA(2))
                                            Select Case CInt(sD(3))
                                                Case Is > CInt(sA(3))   ' VorStufe 
                                                    StartFunktionUpdateAnzeige()
                                                Case Is = CInt(sA(3))
                                            End Select
                                    End Select
                            End Select
                    End Select

                    ' The counter resets after any completed comparison, even when no update is
                    ' found.
                    Uprüf = 0
                Else
                    ' Für die Sprache auch keine Meldung 
                    Übersicht.mnuOnlineAnzeige.Visible = False
                    MsgBox("Sie sind nicht mit dem Internet verbunden." & vbNewLine & "Überprüfen auf neue Updates nicht möglich.", vbInformation, "PM-Update-Info")
                End If
                Übersicht.mnuOnlineAnzeige.Visible = False
            Else
                ' When offline at or below the threshold, the counter just grows; an offline check
                ' above it leaves the counter as it is.
                Uprüf = Uprüf + 1S
            End If

            Reg.Schreiben("Einstellungen", "UpZ", Uprüf)
        End If

    End Sub

    Private Sub StartFunktionUpdateAnzeige()

        ' Only Yes acts: it writes Tab = 5 before starting O_EI with "*L".
        Select Case MsgBox("Es git neue Updates, möchten Sie Information", vbYesNo Or vbInformation, "PM-Update-Info")

            Case vbYes
                Reg.Schreiben("Einstellungen", "Tab", 5)
                StarteBefehl("*L", "O_EI", "")
            Case vbNo
            Case Else
        End Select

    End Sub

End Class
End Namespace
