' Formats and lists the form's hole records. DatenSatzAnzeigen adds one row per record to the grid
' L and sends each numeric field through DatenSatzAnzeigenFormat, using the decimal count set in
' NK. BemFormat uses the same NK count for remark text, with a unit-dependent prefix or suffix.
' DatenSatzLöschen removes a record from Unsort by its number. Two comparison functions order
' BohrLochList items by So, or by ST with a tie-break chosen by SortiertArt.
Option Strict Off
Option Explicit On

Partial Public Class Bohrlochliste
   Inherits System.Windows.Forms.Form


   Private Function BemFormat(ByVal Wert As String, ByVal Einheit As String) As String

      Dim s As String
      Dim a As String
      Dim Anz As String

      s = ""
      a = " "
      Anz = NK.Value.ToString

      ' Every unit except GE must hold text convertible to Double; for example "12.5" with NK at 3
      ' becomes "12.500" in an en-US culture.
      If Einheit <> "GE" Then Wert = String.Format("{0:N" & Anz & "}", CType(Wert, Double))

      ' When the Nnull option is ticked, trailing zeros and then a dangling separator are
      ' stripped; "12.500" becomes "12.5" and "12.000" becomes "12". Only values containing the
      ' culture's decimal separator are trimmed, so integer text such as "100" keeps its zeros.
      If LO.Nodes(1).Nodes("Nnull").Checked AndAlso Wert.Contains(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator) Then Wert = Wert.TrimEnd("0").TrimEnd(",").TrimEnd(".")


      Select Case Einheit
         Case "D"
            s = a & "ø" & Wert
         Case "L"
            s = a & "L=" & Wert
         Case "LG"
            s = a & "Lg=" & Wert
         Case "LS"
            s = a & "Ls=" & Wert
         Case "G"
            s = a & Wert & "°"
         Case "V"
            s = a & Sp.BL(70) & Wert
         Case "I"
            s = a & Sp.BL(71) & Wert
         Case "P"
            s = a & Sp.BL(72) & Wert
         Case "BO"
            s = a & "ø" & Wert
         Case "GE"
            s = a & Wert
         ' An unknown unit leaves s empty, so the whole remark part is dropped.
         Case Else
      End Select

      Return s

   End Function

   ''' <summary>
   ''' The position cell is built from the current Pos1 and Pos2 values, so callers must set these
   ''' before each call.
   ''' </summary>
   Private Sub DatenSatzAnzeigen(ByVal item As Object)

      Dim li As Object
      Dim Zeile As Short
      Dim Nderung(1, 3) As Double
      Dim Anz As String

      Anz = NK.Value.ToString

      Zeile = L.Rows.Add
      li = L.Rows(Zeile)
      li.Cells("L_POS").value = Pos1.ToString & "." & Pos2.ToString
      li.Cells("L_D").value = DatenSatzAnzeigenFormat(item.Du, Anz, False)
      li.Cells("L_T").value = item.Tol
      li.Cells("L_X").value = DatenSatzAnzeigenFormat(item.x, Anz, False)
      li.Cells("L_Y").value = DatenSatzAnzeigenFormat(item.y, Anz, False)
      li.Cells("L_Z").value = DatenSatzAnzeigenFormat(item.z, Anz, False)
      ' LG, LS and SW pass True so zero lengths show as blank cells, while diameter, coordinates
      ' and sort value show a formatted zero.
      li.Cells("L_LG").value = DatenSatzAnzeigenFormat(item.LG, Anz, True)
      li.Cells("L_LS").value = DatenSatzAnzeigenFormat(item.LS, Anz, True)
      li.Cells("L_SW").value = DatenSatzAnzeigenFormat(item.SW, Anz, True)
      li.Cells("L_ART").value = item.Art
      li.Cells("L_BEM").value = item.Bem
      li.Cells("L_Sort").value = DatenSatzAnzeigenFormat(item.So, Anz, False)

   End Sub
   ''' <summary>
   ''' Wert is late-bound. A zero yields "" or a formatted zero depending on LeerStingZulassen.
   ''' Numeric strings are converted to Double before formatting.
   ''' </summary>
   Private Function DatenSatzAnzeigenFormat(ByVal Wert As Object, ByVal DezStellen As Short, ByVal LeerStingZulassen As Boolean) As String


      Try

         If Wert = 0 Then
            If LeerStingZulassen Then
               DatenSatzAnzeigenFormat = ""
            Else
               DatenSatzAnzeigenFormat = String.Format("{0:N" & DezStellen & "}", 0)
            End If
         Else
            If Wert.GetType.Name = "String" Then
               DatenSatzAnzeigenFormat = String.Format("{0:N" & DezStellen & "}", CType(Wert, Double))
            Else
               DatenSatzAnzeigenFormat = String.Format("{0:N" & DezStellen & "}", Wert)
            End If
         End If
      Catch ex As Exception
         DatenSatzAnzeigenFormat = Wert
      End Try

   End Function
   Private Sub DatenSatzLöschen(ByVal Nr As Short)


      ' Only the first record with a matching NR is removed. Exit For stops the loop right after
      ' the removal, because the upper bound was fixed before the list shrank. If no record
      ' matches, nothing changes.
      For i As Short = 0 To Unsort.Count - 1
         If Unsort.Item(i).NR = Nr Then
            Unsort.Remove(Unsort.Item(i))
            Exit For
         End If
      Next

   End Sub
   ''' <summary>
   ''' Sorts ascending by So alone; equal So values compare as 0.
   ''' </summary>
   Private Function DatenKleinsterDurchmesserZuerst(ByVal a As Definitionen.BohrLochList, ByVal b As Definitionen.BohrLochList) As Integer

      If a.So = b.So Then
         DatenKleinsterDurchmesserZuerst = 0
      Else
         If a.So < b.So Then
            DatenKleinsterDurchmesserZuerst = -1
         Else
            DatenKleinsterDurchmesserZuerst = 1
         End If
      End If

   End Function

   ''' <summary>
   ''' Sorts ascending by ST. Ties are broken by SortiertArt: 1 sorts X ascending, 2 sorts X
   ''' descending, 3 sorts Y descending and 4 sorts Y ascending. For example, with 3, a.Y=5 and
   ''' b.Y=2 give -1, so a comes first.
   ''' </summary>
   Private Function DatenKleinsteLängeZuerst(ByVal a As Definitionen.BohrLochList, ByVal b As Definitionen.BohrLochList) As Integer

      If a.ST = b.ST Then
         Select Case SortiertArt
            Case 0
               DatenKleinsteLängeZuerst = 0
            Case 1
               If a.X = b.X Then
                  DatenKleinsteLängeZuerst = 0
               Else
                  If a.X < b.X Then
                     DatenKleinsteLängeZuerst = -1
                  Else
                     DatenKleinsteLängeZuerst = 1
                  End If
               End If
            Case 2
               If a.X = b.X Then
                  DatenKleinsteLängeZuerst = 0
               Else
                  If a.X > b.X Then
                     DatenKleinsteLängeZuerst = -1
                  Else
                     DatenKleinsteLängeZuerst = 1
                  End If
               End If
            Case 3
               If a.Y = b.Y Then
                  DatenKleinsteLängeZuerst = 0
               Else
                  If a.Y > b.Y Then
                     DatenKleinsteLängeZuerst = -1
                  Else
                     DatenKleinsteLängeZuerst = 1
                  End If
               End If
            Case 4
               If a.Y = b.Y Then
                  DatenKleinsteLängeZuerst = 0
               Else
                  If a.Y < b.Y Then
                     DatenKleinsteLängeZuerst = -1
                  Else
                     DatenKleinsteLängeZuerst = 1
                  End If
               End If
            Case Else
               DatenKleinsteLängeZuerst = -1
         End Select
      Else
         If a.ST < b.ST Then
            DatenKleinsteLängeZuerst = -1
         Else
            DatenKleinsteLängeZuerst = 1
         End If
      End If

   End Function

   ''' <summary>
   ''' Every mouse move over the listed controls passes this form to Fu.FormVordergrund.
   ''' </summary>
   Private Sub FormVordergrund(ByVal sender As Object, ByVal e As System.EventArgs) Handles SC1.MouseMove, L.MouseMove, LO.MouseMove, Tab.MouseMove, mnuTsAus.MouseMove, mnuTS.MouseMove


      Fu.FormVordergrund(Me)


   End Sub

End Class
