' Each public routine builds an AutoLISP command definition as one string, splices texts from
' Sp.Bem into its prompts, and passes it to the private LispCodeStart, which runs it inside a
' saved and restored UCS and parameter state. Every routine first calls CAD.Start and returns when
' it yields False, shows a status text, and clears it after the run. LispCodeStart records the
' last element index before the run, so in model space it can set ScaleFactor on just the entities
' the LISP code added. HalbSchnittBemaßung and UmrandenEinAus also edit dimension objects directly
' from VB. The 3D routines additionally require Programm.ProgArtWahl of at least 1.
Imports PellaTra.Core_Debug_Module.Core_Debug_Modul
Imports Core = PellaTra.Core_Large
Public Class Bem
#Region "Linear Bemaßung"
    ''' <summary>
    ''' The LISP loop lets the user place linear dimensions one after another. It ends only when
    ''' either point pick returns nil, for example on Enter or Esc. The "\\" in the VB string
    ''' becomes a single backslash in LISP, which pauses for the dimension line location.
    ''' </summary>
    Shared Sub Linear()
        If CAD.Start(True, True) = False Then Return
        CAD.StatusAnzeige(Sp.Bem(1) + " - " + Sp.Bem(10), False)
        Dim lispcode =
        "(defun C:PM_Bem_Linear( / EP1 EP2 X)" +
        "(while(= x nil)" +
        "(setq ep1(getpoint""\n" + Sp.Bem(1) + ": " + Sp.Bem(16) + """))" +
        "(if(/= ep1 nil)(setq ep2(getpoint eP1""\n" + Sp.Bem(1) + ": " + Sp.Bem(17) + """)))" +
        "(if(and(/= ep1 nil)(/= ep2 nil))" +
        "(progn(princ""\n"")(princ """ + Sp.Bem(1) + ": " + Sp.Bem(18) + """)(command""_dimlinear""ep1 ep2""\\"")))" +
        "(if(or(= ep1 nil)(= ep2 nil))(setq X T))))"
        ' wartenESC is left at its default True here, so CAD.LispCodeStart receives 1.
        LispCodeStart(lispcode, "PM_Bem_Linear")
        CAD.StatusAnzeige("")
    End Sub
#End Region
#Region "Ausgerichtete Bemaßung"
    ''' <summary>
    ''' Works the same as Linear, but issues _dimaligned, so the dimension follows the two picked
    ''' points instead of staying horizontal or vertical.
    ''' </summary>
    Shared Sub Ausgerichtet()
        If CAD.Start(True, True) = False Then Return
        CAD.StatusAnzeige(Sp.Bem(2) + " - " + Sp.Bem(10), False)
        Dim lispcode =
        "(defun C:PM_Bem_Ausger( / EP1 EP2 X)" +
        "(while(= x nil)" +
        "(setq ep1(getpoint""\n" + Sp.Bem(2) + ": " + Sp.Bem(16) + """))" +
        "(if(/= ep1 nil)(setq ep2(getpoint eP1""\n" + Sp.Bem(2) + ": " + Sp.Bem(17) + """)))" +
        "(if(and(/= ep1 nil)(/= ep2 nil))" +
        "(progn(princ""\n"")(princ """ + Sp.Bem(2) + ": " + Sp.Bem(18) + """)(command""_dimaligned""ep1 ep2""\\"")))" +
        "(if(or(= ep1 nil)(= ep2 nil))(setq X T))))"
        LispCodeStart(lispcode, "PM_Bem_Ausger")
        CAD.StatusAnzeige("")
    End Sub
#End Region
#Region "Radius"
    ''' <summary>
    ''' The loop compares entlast before and after _dimradius. If a pass creates no entity, for
    ''' example because the user cancels at a PAUSE, entlast is unchanged and X ends the loop.
    ''' </summary>
    Shared Sub Radius()
        If CAD.Start(True, True) = False Then Return
        CAD.StatusAnzeige(Sp.Bem(3) + " - " + Sp.Bem(10), False)
        Dim lispcode =
        "(defun C:PM_Bem_Radius (/ VORHER X)" +
        "(while (= x nil)" +
        "(setq vorher (entlast))" +
        "(princ""\n" + Sp.Bem(3) + ": " + Sp.Bem(19) + """)" +
        "(command""_dimradius"" PAUSE PAUSE)" +
        "(if (equal vorher (entlast))(setq X T)(setq X nil))))"
        ' False makes LispCodeStart pass 0 instead of 1 to CAD.LispCodeStart.
        LispCodeStart(lispcode, "PM_Bem_Radius", False)
        CAD.StatusAnzeige("")
    End Sub
#End Region
#Region "Durchmesser"
    ''' <summary>
    ''' Same entlast-based loop as Radius, using _dimdiameter with two pauses: the object and the
    ''' dimension location.
    ''' </summary>
    Shared Sub Durchmesser()
        If CAD.Start(True, True) = False Then Return
        CAD.StatusAnzeige(Sp.Bem(4) + " - " + Sp.Bem(10), False)
        Dim lispcode =
        "(defun C:PM_Bem_Durchm (/ VORHER X)" +
        "(while (= x nil)" +
        "(setq vorher (entlast))" +
        "(princ""\n" + Sp.Bem(4) + ": " + Sp.Bem(19) + """)" +
        "(command""_dimdiameter"" PAUSE PAUSE)" +
        "(if (equal vorher (entlast))(setq X T)(setq X nil))))"
        LispCodeStart(lispcode, "PM_Bem_Durchm", False)
        CAD.StatusAnzeige("")
    End Sub
#End Region
#Region "Winkel"
    ''' <summary>
    ''' Same entlast-based loop; _dimangular gets three pauses for two objects and the arc location.
    ''' </summary>
    Shared Sub Winkel()
        If CAD.Start(True, True) = False Then Return
        CAD.StatusAnzeige(Sp.Bem(5) + " - " + Sp.Bem(10), False)
        Dim lispcode =
        "(defun C:PM_Bem_Winkel (/ VORHER X)" +
        "(while (= x nil)" +
        "(setq vorher (entlast))" +
        "(princ""\n" + Sp.Bem(5) + ": " + Sp.Bem(20) + """)" +
        "(command""_dimangular"" PAUSE PAUSE PAUSE)" +
        "(if (equal vorher (entlast))(setq X T)(setq X nil))))"
        LispCodeStart(lispcode, "PM_Bem_Winkel", False)
        CAD.StatusAnzeige("")
    End Sub
    ''' <summary>
    ''' The empty string answers the first _dimangular prompt with Enter, which switches to vertex
    ''' mode. The four pauses then take the vertex, the two angle endpoints and the arc location.
    ''' </summary>
    Shared Sub WinkelP()
        If CAD.Start(True, True) = False Then Return
        CAD.StatusAnzeige(Sp.Bem(21) + " - " + Sp.Bem(10), False)
        Dim lispcode =
        "(defun C:PM_Bem_Winkel_P (/ VORHER X)" +
        "(while (= x nil)" +
        "(setq vorher (entlast))" +
        "(princ""\n" + Sp.Bem(21) + ": " + Sp.Bem(23) + """)" +
        "(command""_dimangular"" """" PAUSE PAUSE PAUSE PAUSE)" +
        "(if (equal vorher (entlast))(setq X T)(setq X nil))))"
        LispCodeStart(lispcode, "PM_Bem_Winkel_P", False)
        CAD.StatusAnzeige("")
    End Sub
#End Region
#Region "Bogen"
    ''' <summary>
    ''' Same entlast-based loop as Radius, issuing _dimarc with two pauses.
    ''' </summary>
    Shared Sub Bogen()
        If CAD.Start(True, True) = False Then Return
        CAD.StatusAnzeige(Sp.Bem(6) + " - " + Sp.Bem(10), False)
        Dim lispcode =
        "(defun C:PM_Bem_Bogen (/ VORHER X)" +
        "(while (= x nil)" +
        "(setq vorher (entlast))" +
        "(princ""\n" + Sp.Bem(6) + ": " + Sp.Bem(22) + """)" +
        "(command""_dimarc"" PAUSE PAUSE)" +
        "(if (equal vorher (entlast))(setq X T)(setq X nil))))"
        LispCodeStart(lispcode, "PM_Bem_Bogen", False)
        CAD.StatusAnzeige("")
    End Sub
#End Region
#Region "Basisbemaßung"
    ''' <summary>
    ''' Z is 0 only on the first pass. That pass uses the "_S" option to pick the base dimension and
    ''' sets Z to 1 without checking entlast. Each later pass takes one extension line origin, then
    ''' two empty answers to leave the command. The loop ends on the first later pass that creates
    ''' no entity.
    ''' </summary>
    Shared Sub Basis()
        If CAD.Start(True, True) = False Then Return
        CAD.StatusAnzeige(Sp.Bem(7) + " - " + Sp.Bem(10), False)
        Dim lispcode =
        "(defun C:PM_Bem_Basis (/ VORHER X Z)" +
        "(setq z 0)" +
        "(while (= x nil)" +
        "(setq vorher (entlast))" +
        "(if (= Z 1)" +
        "(progn" +
        "(princ""\n" + Sp.Bem(7) + ": " + Sp.Bem(17) + """)" +
        "(command""_dimbaseline"" PAUSE """" """")" +
        "(if(equal vorher (entlast))(setq X T)(setq X nil)))" +
        "(progn" +
        "(princ""\n" + Sp.Bem(7) + ": " + Sp.Bem(24) + """)" +
        "(command""_dimbaseline"" ""_S"" PAUSE)" +
        "(setq z 1)" +
        "))))"
        LispCodeStart(lispcode, "PM_Bem_Basis", False)
        CAD.StatusAnzeige("")
    End Sub
#End Region
#Region "Weiterbemaßung"
    ''' <summary>
    ''' Same two-phase pattern as Basis, using _dimcontinue. The first pass picks the dimension to
    ''' continue from, and later passes add one dimension each until nothing new is created.
    ''' </summary>
    Shared Sub Weiter()
        If CAD.Start(True, True) = False Then Return
        CAD.StatusAnzeige(Sp.Bem(8) + " - " + Sp.Bem(10), False)
        Dim lispcode =
        "(defun C:PM_Bem_Weiter (/ VORHER X Z)" +
        "(setq z 0)" +
        "(while (= x nil)" +
        "(setq vorher (entlast))" +
        "(if (= Z 1)" +
        "(progn" +
        "(princ""\n" + Sp.Bem(8) + ": " + Sp.Bem(17) + """)" +
        "(command""_dimcontinue"" PAUSE """" """")" +
        "(if(equal vorher (entlast))(setq X T)(setq X nil)))" +
        "(progn" +
        "(princ""\n" + Sp.Bem(8) + ": " + Sp.Bem(24) + """)" +
        "(command""_dimcontinue"" ""_S"" PAUSE)" +
        "(setq z 1)" +
        "))))"
        LispCodeStart(lispcode, "PM_Bem_Weiter", False)
        CAD.StatusAnzeige("")
    End Sub
#End Region
#Region "Bemaßungstext wiederherstellen"
    ''' <summary>
    ''' The -4 "&lt;OR"/"OR&gt;" filter accepts DIMENSION, ARC_DIMENSION and LEADER objects. The
    ''' selection first gets the current dimension style applied, then _dimedit _new with an empty
    ''' text, then _dimedit _home. X is set only after a non-empty selection, so an empty selection
    ''' brings the prompt back.
    ''' </summary>
    Shared Sub BemaßungsTextWiederherstellen()
        If CAD.Start(True, True) = False Then Return
        CAD.StatusAnzeige(Sp.BT(1) + " - " + Sp.Bem(10), False)
        Dim lispcode =
         "(defun C:PM_Bem_TextWiederherstellen( / AS X)" +
         "(while(= x nil)" +
         "(setq as(ssget ' ((-4 . ""<OR"")(0 . ""DIMENSION"")(0 . ""ARC_DIMENSION"")(0 . ""LEADER"")(-4 . ""OR>""))))" +
         "(if(/= as nil)" +
         "(progn(command""_-dimstyle""""_apply""as"""")" +
         "(command""_dimedit""""_new""""""as"""")" +
         "(command""_dimedit""""_home"" as """")" +
         "(setq X T)))))"
        LispCodeStart(lispcode, "PM_Bem_TextWiederherstellen")
        CAD.StatusAnzeige("")
    End Sub
    ''' <summary>
    ''' The LISP code runs only when CAD.BemStyle_PM returns True. It applies the named style to all
    ''' dimensions through the "_all" option.
    ''' </summary>
    Shared Sub BemaßungsStilWiederherstellen()
        If CAD.Start(True, True) = False Then Return
        CAD.StatusAnzeige(Sp.Bem(36) + " - " + Sp.Bem(10), False)
        If CAD.BemStyle_PM() = True Then
            Dim lispcode =
         "(defun C:PM_Bem_StilWiederherstellen( / AS X)" +
         "(command""_aidimstyle""""_apply""""pm mechanical""""_all"" """"))"
            LispCodeStart(lispcode, "PM_Bem_StilWiederherstellen")
        End If
        CAD.StatusAnzeige("")
    End Sub
#End Region
#Region "Halbschnitt"
    ''' <summary>
    ''' The defun has no C: prefix, so it is not a command. It is called as the expression
    ''' "(PM_Bem_HalbS)" passed as Befehl. NurModel True blocks it in paper space.
    ''' </summary>
    Shared Sub HalbSchnittBemaßung()
        If CAD.Start(True, True) = False Then Return
        CAD.StatusAnzeige(Sp.Bem(9) + " - " + Sp.Bem(10), False)
        Dim lispcode = "(defun PM_Bem_HalbS( / EP1 EP2)" +
            "(setq ep1(getpoint""" + Sp.Bem(31) + """))" +
            "(if(/= ep1 nil)" +
            "(setq ep2(getpoint eP1""" + Sp.Bem(32) + """)))" +
            "(if(and(/= ep1 nil)(/= ep2 nil))" +
            "(progn(princ""\n"")(princ """ + Sp.Bem(18) + """)(command" +
            """_dimlinear""ep1 ep2""\\"")))" +
            ")"
        ' von 0 and bis 1 only make the first loop test fail so the body runs. The loop stops
        ' after a run that adds no element, which leaves von equal to bis.
        Dim von As Integer = 0
        Dim bis As Integer = 1
        Do Until von = bis
            ' von and bis are the index of the last element before and after one run. For example,
            ' LetztesElement 20 before and 21 after gives von 19 and bis 20, so item 20 is the new
            ' dimension.
            von = CAD.LetztesElement - 1
            LispCodeStart(lispcode, "(PM_Bem_HalbS)", True, True)
            bis = CAD.LetztesElement - 1
            If von < bis Then
                Dim el = CAD.Bereich.Item(bis)
                ' The first extension line and dimension line half are suppressed. "%%C<>"
                ' prefixes the diameter symbol to the measured value, and LinearScaleFactor 2
                ' doubles that value. For example, a measured 15 displays as a diameter of 30.
                el.ExtLine1Suppress = True
                el.DimLine1Suppress = True
                el.TextOverride = "%%C<>"
                el.LinearScaleFactor = 2
                el.HorizontalTextPosition = 1
            End If
        Loop
        CAD.StatusAnzeige("")
    End Sub
#End Region
#Region "Umrandung Ein/Aus"
    ''' <summary>
    ''' Toggles the text frame on each selected dimension or leader by flipping the sign of TextGap.
    ''' A negative gap draws a box around the text, and Math.Abs turns it back into a plain gap of
    ''' the same size.
    ''' </summary>
    Shared Sub UmrandenEinAus()
        Dim bem
        Dim x As Short

        If CAD.Start(False, True) = True Then
            bem = CAD.AuswahlsatzWählen("DIMENSION,LEADER,ARC_DIMENSION")
            For x = 0 To bem.count - 1
                With bem.item(x)
                    If .TextGap < 0 Then
                        .TextGap = Math.Abs(.TextGap)
                    Else
                        .TextGap = -.TextGap
                    End If
                End With
            Next
        End If
    End Sub
#End Region
#Region "3D Bemaßung"
    Shared Sub Linear3D()
        If Programm.ProgArtWahl < 1 Then Return
        If CAD.Start(True, True) = False Then Return
        CAD.StatusAnzeige(Sp.Bem(11) + " - " + Sp.Bem(10), False)
        Dim lispcode =
        "(defun C:PM_Bem_3D_Linear( / EP1 EP2 X O)" +
        "(while(= x nil)" +
        "(setq o(getvar""osmode""))" +
        "(Command""_ucs""""_W"")" +
        "(setq ep1(getpoint""" + Sp.Bem(16) + """))" +
        "(if(/= ep1 nil)(setq ep2(getpoint ep1 """ + Sp.Bem(17) + """)))" +
        "(if (and(/= ep1 nil)(/= ep2 nil))" +
            "(progn" +
            "(command""_ucs""""_3P""eP1 eP2"""")" +
            "(setvar""osmode""0)" +
            "(command""_dimlinear""(trans ep1 0 1)(trans ep2 0 1)(mapcar '+ (trans ep1 0 1)(list 0 20 0))" +
                    ")" +
            "(setvar""osmode""O)" +
            "(Command""_ucs""""_y"" 90)" +
            "(princ""\n"")(princ """ + Sp.Bem(25) + """)" +
            "(command""_rotate""(entlast)""""(trans ep1 0 1)""_B""90""\\"")" +
            "(Command""_ucs""""_e""(entlast)" +
            ")" +
            "(princ""\n"")(princ """ + Sp.Bem(18) + """)" +
            "(Command""_dimtedit""(entlast)""\\"")" +
            "))(if(or(= ep1 nil)(= ep2 nil))(setq X T))))"
        LispCodeStart(lispcode, "PM_Bem_3D_Linear", True, True)
        CAD.StatusAnzeige("")
    End Sub
    ''' <summary>
    ''' OSMODE is saved once before the loop. Each pass sets it to 512 (nearest) and restores it at
    ''' the end of the pass, so a cancelled point pick still leaves the old snap mode. The face UCS
    ''' is chosen by the user with "\\" before the radius point is taken.
    ''' </summary>
    Shared Sub Radius3D()
        If Programm.ProgArtWahl < 1 Then Return
        If CAD.Start(True, True) = False Then Return
        CAD.StatusAnzeige(Sp.Bem(12) + " - " + Sp.Bem(10), False)
        Dim lispcode =
        "(defun C:PM_Bem_3D_Radius( / EN1 X O)" +
        "(setq o(getvar""osmode""))" +
        "(while(= x nil)" +
        "(princ""\n"")(princ """ + Sp.Bem(26) + """)" +
        "(command""_ucs""""_F""""\\"""""")" +
        "(princ""\n"")" +
        "(setvar""osmode""512)" +
        "(setq en1(getpoint""" + Sp.Bem(27) + """))" +
        "(if(/= en1 nil)" +
        "(progn" +
        "(princ""\n"")(princ""" + Sp.Bem(18) + """)" +
        "(command""_dimradius""en1""\\"")" +
        ")(setq X T))(setvar""osmode""o)))"
        ' The ProgArtWahl gate above and the NurModel True argument keep this command out of paper
        ' space.
        LispCodeStart(lispcode, "PM_Bem_3D_Radius", True, True)
        CAD.StatusAnzeige("")
    End Sub
    ''' <summary>
    ''' Same flow as Radius3D, with _dimdiameter at the picked nearest point.
    ''' </summary>
    Shared Sub Durchmesser3D()
        If Programm.ProgArtWahl < 1 Then Return
        If CAD.Start(True, True) = False Then Return
        CAD.StatusAnzeige(Sp.Bem(13) + " - " + Sp.Bem(10), False)
        Dim lispcode =
        "(defun C:PM_Bem_3D_Durchm( / EN1 X O)" +
        "(setq o(getvar""osmode""))" +
        "(while(= x nil)" +
        "(princ""\n"")(princ """ + Sp.Bem(26) + """)" +
        "(command""_ucs""""_F""""\\"" """")" +
        "(princ""\n"")" +
        "(setvar""osmode""512)" +
        "(setq en1(getpoint""" + Sp.Bem(27) + """))" +
        "(if(/= en1 nil)" +
        "(progn" +
        "(princ""\n"")(princ""" + Sp.Bem(18) + """)" +
        "(command""_dimdiameter""en1""\\"")" +
        ")(setq X T))(setvar""osmode""o)))"
        LispCodeStart(lispcode, "PM_Bem_3D_Durchm", True, True)
        CAD.StatusAnzeige("")
    End Sub
    ''' <summary>
    ''' Two nearest-snap picks on the chosen face are passed to _dimangular. A nil from either pick
    ''' sets X, and OSMODE is restored at the end of every pass.
    ''' </summary>
    Shared Sub Winkel3D()
        If Programm.ProgArtWahl < 1 Then Return
        If CAD.Start(True, True) = False Then Return
        CAD.StatusAnzeige(Sp.Bem(14) + " - " + Sp.Bem(10), False)
        Dim lispcode =
        "(defun C:PM_Bem_3D_Winkel( / EN1 EN2 X O)" +
        "(setq o(getvar""osmode""))" +
        "(while(= x nil)" +
        "(princ""\n"")(princ""" + Sp.Bem(26) + """)" +
        "(command""_ucs""""_F""""\\"""""")" +
        "(princ""\n"")" +
        "(setvar""osmode""512)" +
        "(setq en1(getpoint""" + Sp.Bem(16) + """))" +
        "(if(/= en1 nil)" +
        "(progn" +
        "(setq en2(getpoint""" + Sp.Bem(17) + """))" +
        "(if(/= en2 nil)" +
        "(progn" +
        "(princ""\n"")(princ""" + Sp.Bem(28) + """)" +
        "(command""_dimangular""en1 en2""\\"")" +
        ")(setq X T)))(setq X T))(setvar""osmode""o)))"
        LispCodeStart(lispcode, "PM_Bem_3D_Winkel", True, True)
        CAD.StatusAnzeige("")
    End Sub
#End Region
#Region "Bemaßungen sortieren"
    ''' <summary>
    ''' Each picked point takes a signed distance along the dimension's extension direction. The
    ''' list is sorted by that distance, and each dimension line is moved to a stacked offset from
    ''' there.
    ''' </summary>
    Shared Sub Sort()
        'Die Bemaßungen müssen parallel und möglichst horizontal ausgerichtet sein.
        If CAD.Start(True, True) = False Then Return
        CAD.StatusAnzeige(Sp.Bem(1) + " - " + Sp.Bem(15), False)
        CAD.OBVAZA_DwgDatenLesen("S")
        Dim code, maxa, maxb As String
        ' Both spacings are multiplied by the SC scale and formatted with three decimals. Commas
        ' are replaced because the LISP reader needs a dot decimal separator. For example,
        ' AbVollBem 10 with SC 2 becomes "20.000".
        Dim skl = CDbl(Reg.Lesen("CAD", "SC"))
        maxa = String.Format("{0:F3}", CDbl(Reg.Lesen("Einstellungen", "AbVollBem")) * skl).Replace(",", ".")
        maxb = String.Format("{0:F3}", CDbl(Reg.Lesen("Einstellungen", "AbBemBem")) * skl).Replace(",", ".")
        ' Called before the LISP run and paired with CAD.ZurückEnde after it.
        CAD.ZurückAnfang()
        code = "(defun C:PM_Bem_Sort (/ F X AB1 AB2 AB P0 AS ASLG I EN P10 P14 W P1 P2 P3 L LV LISTE DEF)" +
            "(setq AB1 " + maxa + ")" +
            "(setq AB2 " + maxb + ")" +
            "(while (= x nil)" +
            "(setq P0 nil)" +
            "(setq as nil)" +
            "(setq Liste nil)" +
            "(command ""_UCS"" ""_W"")" +
            "(setvar ""osmode"" 512)" +
            "(setq p0(getpoint ""\n" + Sp.Bem(28) + """))" +
            "(setvar ""osmode"" 0)" +
            "(if (= p0 nil)" +
            "(setq X T)" +
            "(progn" +
            "(princ""\n" + Sp.Bem(29) + """)" +
            "(setq as (ssget '((0 . ""DIMENSION""))))" +
            "(if (= as nil)" +
            "(setq X T)" +
            "(progn" +
            "(setq AsLg (sslength as))" +
            "(setq i 0)" +
            "(command ""_dimedit"" ""_home"" as """")" +
            "(While (< i AsLg)" +
            "(setq en (ssname as i))" +
            "(setq def (entget en))" +
            "(setq elna (cdr(assoc 100 (cdr (reverse def)))))" +
            "(If (or(= elna ""AcDbRotatedDimension"")(= elna ""AcDbAlignedDimension""))" +
            "(progn(if (= f nil)(if (Not (equal (cdr (assoc 210 def)) (list 0 0 1)))" +
            "(progn(setq f T)" +
            "(alert """ + Sp.Bem(30) + """)))" +
            ")(setq P10 (cdr (assoc 10 def)))" +
            "(setq P14 (cdr (assoc 14 def)))" +
            "(setq w (angle p14 p10))" +
            "(setq P1 (polar p0 w 100))" +
            "(setq P2 (polar p10 (- w (/ pi 2)) 100))" +
            "(setq p3 (inters p0 p1 p10 p2 nil))" +
            "(if (>= (+ (* (- (car p3) (car p0)) (cos w)) (* (- (cadr p3) (cadr p0)) (sin w))) 0)(setq l (distance p0 p3))" +
            "(setq l (- (distance p0 p3))" +
            "))" +
            "(setq Liste (append Liste (list (list l en w))))" +
            ")(progn" +
            "(princ(strcat ""\nACHTUNG <"" elna ""> kann nicht bearbeitet werden""))" +
            ")" +
            ")" +
            "(setq I (+ I 1))" +
            ")" +
            "(setq liste (vl-sort Liste (function (lambda (e1 e2) (<= (nth 0 e1) (nth 0 e2))))))" +
            "(setq i 0)" +
            "(While (< i (length liste))" +
            "(setq def (entget (nth 1 (nth i liste))))" +
            "(setq w (nth 2 (nth i liste)))" +
            "(setq l (nth 0 (nth i liste)))" +
            "(if (and (> i 0) (< lv (+ l 1)) (> lv (- l 1)))" +
            "(setq lv lv)" +
            "(progn" +
            "(If (= i 0) (setq ab ab1) (setq ab (+ ab ab2)))" +
            "(setq lv l)" +
            ")" +
            ")" +
            "(setq P1 (polar p0 (- w (/ pi 2)) 100))" +
            "(setq p2 (inters p0 p1 p10 p14 nil))" +
            "(setq p10 (Polar p1 w ab))" +
            "(setq def (subst (cons 10 P10) (assoc 10 def) def))" +
            "(entmod def)" +
            "(setq i (+ i 1))" +
            ")" +
            ")" +
            ")" +
            ")" +
            ")" +
            ")" +
            ")"
        ' Inside the code, only the first dimension gets AB1. Each later one gets the previous
        ' offset plus AB2, unless its distance is within 1 unit of the previous one, in which case
        ' it shares that offset. With AB1 20 and AB2 8, distances 5, 5.4 and 30 get offsets 20, 20
        ' and 28.
        LispCodeStart(code, "PM_Bem_Sort")
        CAD.ZurückEnde()
        CAD.StatusAnzeige("")
    End Sub
#End Region
#Region "Globale Funktionensteuerung"
    ''' <summary>
    ''' Shared runner for all LISP routines. wartenESC selects mode 1 or 0 for CAD.LispCodeStart,
    ''' and NurModel refuses to run while the active space is paper space. The UCS is saved before
    ''' and restored after, and the parameters are saved with AltParameterSichern and restored with
    ''' AltParameterSetzen. The restores run in reverse order of the saves, after the code returns.
    ''' </summary>
    Private Shared Sub LispCodeStart(ByVal Code As String, ByVal Befehl As String,
                                     Optional ByVal wartenESC As Boolean = True, Optional ByVal NurModel As Boolean = False)
        Dim start, dif, ende As Integer
        Dim sk As Double
        Dim bks As Boolean
        Dim da As String
        Const M = "PM mechanical"
        ' start is taken before anything runs, so afterwards the indexes from start to
        ' LetztesElement - 1 hold exactly the new entities.
        start = CAD.LetztesElement          'test welches element zuletzt in der bereich zu finden ist bv. 20
        ' The dialog is offered only when the registry switch is on and DIMSTYLE is not the style
        ' in M. Answering Yes calls CAD.BemStyle_PM before the code runs.
        If CBool(Reg.Lesen("Einstellungen", "CAD_BemEig")) = True Then 'aktuelle Bemaßungseigenschaften in MechanikalStyle optional mitnehmen
            If CStr(CAD.ParameterGet("DIMSTYLE")) <> M Then
                If BemEig.ShowDialog = System.Windows.Forms.DialogResult.Yes Then
                    CAD.BemStyle_PM()
                End If
            End If
        End If
        If NurModel = True Then bks = If(CAD.Bereich.name = "*Paper_Space", False, True) Else bks = True    'Prüfen ob sich die beteiligten Skripts nur im Modell ausgeführt werden sollen
        If bks = True Then
            da = Reg.Lesen("Pfad", "Temp").ToString + Now.Ticks.ToString + ".LSP"
            CAD.BksSichernWsetzen()
            CAD.AltParameterSichern()
            ' CMDECHO 0 keeps the command calls made by the LISP code from echoing on the command
            ' line.
            CAD.ParameterSet("CMDECHO", 0)
            CAD.ParameterSet("GENERATEASSOCVIEWS", 1)
            Layer.Setzen(9)
            If wartenESC = True Then
                CAD.LispCodeStart(Code, Befehl, 1)
            Else
                CAD.LispCodeStart(Code, Befehl, 0)
            End If
            CAD.AltParameterSetzen()
            CAD.BksSetzen()
        Else
            MsgBox("Befehl kann nur im MODEL-Bereich ausgeführt werden.", MsgBoxStyle.Information + MsgBoxStyle.MsgBoxSetForeground + MsgBoxStyle.SystemModal)
        End If
        ' Scaling happens only when CTAB is Model. For example, start 20 and ende 23 set
        ' ScaleFactor on items 20, 21 and 22. After a refused paper-space run, start equals ende
        ' and nothing changes.
        If CAD.ParameterGet("CTAB") = "Model" Then  'Skalierung auf 1:1 Skalierung
            ende = CAD.LetztesElement  'test welches element zuletzt in der bereich zu finden ist bv. 23
            sk = Fu.MassstabSkalierungAsDouble(0)
            For dif = start To ende - 1
                CAD.Bereich.item(dif).ScaleFactor = sk  'die neuen elemente auf die 1:1 skalierung bringen
            Next
        End If
    End Sub
#End Region
End Class
