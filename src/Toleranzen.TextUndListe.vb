' Edits and reads tolerance text on CAD annotations for the Toleranzen form. TextÄndern hides the
' form while the user picks dimensions, multiline texts and multileaders, then appends tolerance
' text to them or replaces it. ListeAK goes through every such object in the drawing and recovers
' the nominal value from the text or from the measurement. It then parses the tolerance suffix and
' passes each value and tolerance pair to ListenToleranzenInListeSchreiben for grid L3. ListeAK
' formats numbers with the registry value LNK.
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.IO.File
Imports vb = Microsoft.VisualBasic
Imports Renci.SshNet
Imports Renci.SshNet.Sftp

Partial Class Toleranzen
    Inherits System.Windows.Forms.Form

#Region "Features"
    ''' <summary>
    ''' Adds T to the text of picked objects or puts it in a dimension's override. An empty T clears
    ''' an existing override, which brings back the plain measured value.
    ''' </summary>
    Private Sub TextÄndern(T As String)
        Dim str As String
        Dim i, Anfang, Ende As Short

        ' Works only when CAD.Start succeeds; the form is hidden while the user picks and is shown
        ' again afterwards.
        If CAD.Start(True, True) Then
            Fu.FensterEinAus(Me, False)
            Dim AuswahlSatz = CAD.AuswahlsatzWählen("DIMENSION,ARC_DIMENSION,MTEXT,MULTILEADER", "")
            For i = 0 To AuswahlSatz.Count - 1
                Select Case AuswahlSatz.Item(i).ObjectName
                    Case "AcDbMText", "AcDbMLeader"
                        AuswahlSatz.Item(i).TextString = AuswahlSatz.Item(i).TextString & T
                        AuswahlSatz.Item(i).Update()
                    Case "AcDbRotatedDimension", "AcDbDiametricDimension", "AcDbRadialDimension", "AcDbOrdinateDimension", "AcDbAlignedDimension", "AcDb2LineAngularDimension", "AcDbArcDimension"
                        str = AuswahlSatz.Item(i).TextOverride
                        ' With no override yet, the "<>" placeholder keeps the measured value in
                        ' front of the new suffix.
                        If str = "" Then
                            AuswahlSatz.Item(i).TextOverride = "<>" & T
                            AuswahlSatz.Item(i).Update()
                        Else
                            If T = "" Then
                                AuswahlSatz.Item(i).TextOverride = ""
                                AuswahlSatz.Item(i).Update()
                            Else
                                ' Replaces the span from the first \A to the last } with T and
                                ' keeps the text on both sides. For example, "<>\A1;{X}" becomes
                                ' "<>" & T. If either marker is missing, T is appended.
                                Anfang = InStr(str, "\A")
                                Ende = InStrRev(str, "}")
                                If Anfang <> 0 And Ende <> 0 Then
                                    AuswahlSatz.Item(i).TextOverride = str.Substring(0, Anfang - 1) & T & str.Substring(Ende)
                                Else
                                    AuswahlSatz.Item(i).TextOverride = str & T
                                End If
                                AuswahlSatz.Item(i).Update()
                            End If
                        End If
                End Select
            Next

            Fu.FensterEinAus(Me, True)
        End If
    End Sub
#End Region

#Region "Listen"
    ''' <summary>
    ''' Fills L3 with the tolerances found on all dimensions, multiline texts and multileaders in
    ''' the drawing.
    ''' </summary>
    Private Sub ListeAK()


        Dim i, ii As Short
        Dim str, zeichen, strbez As String
        Dim arr, arr1 As System.Array
        Dim nurIsoTol As Boolean = nurIso.Checked
        Dim ziel As String
        Dim TOL1 As String = ""
        Dim Tol2 As String = ""
        Dim Tol2a As String = ""

        strbez = ""
        str = ""
        If CAD.ObjektSuchen = 2 Then

            ' ziel is inserted into "{0:...}" as the numeric format for measurements.
            ziel = Reg.Lesen(Key, "LNK")

            Dim AuswahlSatz = CAD.AuswahlsatzAlles("DIMENSION,ARC_DIMENSION,MTEXT,MULTILEADER")
            L3.Rows.Clear()
            L3.Columns("SP1").Width = 55

            ' The same registry format is applied to grid columns SP3 and SP4.
            Dim typ As String = Reg.Lesen(Key, "LNK")
            SP3.DefaultCellStyle.Format = typ
            SP4.DefaultCellStyle.Format = typ

            For i = 0 To AuswahlSatz.Count - 1
                Dim tpy = AuswahlSatz.item(i).EntityName
                Select Case AuswahlSatz.Item(i).ObjectName
                    Case "AcDbMText", "AcDbMLeader"
                        str = AuswahlSatz.Item(i).TextString
                        ' Removes a leading \A1; code so that the first ;-field starts with the
                        ' value.
                        If str.StartsWith("\A1;") Then
                            str = str.Substring(4)
                        End If
                    Case "AcDbRotatedDimension", "AcDbDiametricDimension", "AcDbRadialDimension", "AcDbOrdinateDimension", "AcDbAlignedDimension", "AcDb2LineAngularDimension", "AcDbArcDimension"
                        str = AuswahlSatz.Item(i).TextOverride
                End Select
                ' A bare "<>" means a measured value with no tolerance, so the object is skipped.
                If str <> "<>" Then
                    arr = str.Split(";")

                    Select Case AuswahlSatz.Item(i).ObjectName
                        Case "AcDbMText", "AcDbMLeader"
                            Try
                                ' For text objects the nominal value is the part before the first
                                ' ; and \. If the conversion throws, TOL1 becomes "0" and the
                                ' object is skipped.
                                arr1 = arr(0).Split("\")
                                TOL1 = Fu.StringInDouble(arr1(0).ToString)
                            Catch ex As Exception
                                TOL1 = "0"
                            End Try
                        Case "AcDb2LineAngularDimension"
                            Dim dummy As String = "{0:" & ziel & "}"
                            ' Angular measurements are converted from radians to degrees before
                            ' formatting.
                            Dim wnkRad As Double = Fu.BogenmassInGrad(AuswahlSatz.Item(i).Measurement)
                            TOL1 = String.Format(dummy, wnkRad)
                            TOL1 = TOL1.TrimEnd("0")

                        Case "AcDbRotatedDimension", "AcDbDiametricDimension", "AcDbRadialDimension", "AcDbOrdinateDimension", "AcDbAlignedDimension", "AcDbArcDimension"
                            Dim dummy As String = "{0:" & ziel & "}"
                            ' With format "0.000", a measurement of 25 gives "25.000". Trimming
                            ' zeros leaves "25.", and the trims below turn it into "25".
                            TOL1 = String.Format(dummy, AuswahlSatz.Item(i).Measurement)
                            TOL1 = TOL1.TrimEnd("0")
                    End Select

                    If TOL1 <> "0" Then
                        ' Removes a trailing separator left after zero trimming, whether it is a
                        ' comma or a point.
                        TOL1 = TOL1.TrimEnd(",")
                        TOL1 = TOL1.TrimEnd(".")

                        ' The fifth field is parsed as the tolerance suffix only when there are
                        ' five or six fields.
                        Select Case arr.Length
                            Case 6
                                strbez = arr(4).ToString
                            Case 5
                                strbez = arr(4).ToString
                        End Select

                        If arr.Length = 6 Or arr.Length = 5 Then
                            ' Trims trailing }, ; and ^ in that order, so a final ^ does not
                            ' trigger an empty flush.
                            strbez = strbez.ToString.TrimEnd("}")
                            strbez = strbez.ToString.TrimEnd(";")
                            strbez = strbez.ToString.TrimEnd("^")
                            ' Letters collect into Tol2 and digits into Tol2a, and each ^ flushes
                            ' the current pair. A sign ends the scan and lists the rest of the
                            ' string as the deviation. For example, "H7^g6" lists (TOL1, H, 7) at
                            ' the ^ and (TOL1, g, 6) after the loop.
                            For ii = 0 To strbez.Length - 1
                                zeichen = strbez.Substring(ii, 1)
                                Select Case zeichen
                                    ' Skips the character after a backslash so that formatting
                                    ' codes are not read as fit letters.
                                    Case "\"
                                        ii += 1

                                    Case "+"
                                        ' Sign deviations are listed only when nurIso is
                                        ' unchecked, while letter and digit fits are always
                                        ' listed.
                                        If Not nurIsoTol Then ListenToleranzenInListeSchreiben(TOL1, strbez.Substring(ii, 1), strbez.Substring(ii))
                                        Exit For

                                    Case "-"
                                        If Not nurIsoTol Then ListenToleranzenInListeSchreiben(TOL1, strbez.Substring(ii, 1), strbez.Substring(ii))
                                        Exit For

                                    Case "±"
                                        If Not nurIsoTol Then ListenToleranzenInListeSchreiben(TOL1, strbez.Substring(ii, 1), strbez.Substring(ii))
                                        Exit For

                                    Case "^"
                                        If Tol2 <> "" And Tol2a <> "" Then
                                            ListenToleranzenInListeSchreiben(TOL1, Tol2, Tol2a)
                                            Tol2 = ""
                                            Tol2a = ""
                                        End If
                                    Case "0" To "9"
                                        Tol2a += zeichen
                                    Case "A" To "["
                                        Tol2 += zeichen
                                    Case "a" To "z"
                                        Tol2 += zeichen
                                End Select
                            Next
                            ' Flushes the last pair, which has no ^ after it.
                            If Tol2 <> "" And Tol2a <> "" Then
                                ListenToleranzenInListeSchreiben(TOL1, Tol2, Tol2a)
                                Tol2 = ""
                                Tol2a = ""
                            End If
                            ' Clears the buffers so that a partial pair does not carry over to the
                            ' next object.
                            Tol2 = ""
                            Tol2a = ""
                        End If
                    End If
                End If
            Next

            ' An empty result shows message Sp.Tol(25) across the full width and disables
            ' TolListeInDWG.
            If L3.RowCount = 0 Then
                L3.Rows.Add(Sp.Tol(25))
                L3.Columns("SP1").Width = L3.Width
                TolListeInDWG.Enabled = False
            Else
                TolListeInDWG.Enabled = True
            End If
        Else
            L3.Rows.Clear()
            L3.Columns("SP1").Width = L3.Width
            L3.Rows.Add(Sp.Tol(53))
            TolListeInDWG.Enabled = False
        End If

    End Sub
#End Region

End Class
