Imports PellaTra.Definitionen
Imports Microsoft.Office.Interop
Imports Microsoft.VisualBasic.Devices
Imports Renci.SshNet
Imports System.Data.Common
Imports System.Data.OleDb
Imports System.Data.SqlTypes
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Net.Mail
Imports System.Runtime.CompilerServices
Imports System.Runtime.Remoting.Messaging
Imports Excel = Microsoft.Office.Interop.Excel

Partial Friend Class Übersicht
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Sets up the overview for the current program edition. It hides menu items the edition lacks,
    ''' applies tooltips when enabled, sets the captions and rebuilds the checkable tool tree from
    ''' stored settings.
    ''' </summary>
    Public Sub ÜbersichtEinstellen()
        ' i walks the top-level menu items and j the hide prefixes. Both are Short, so the counts
        ' they run over must stay within 32767.
        Dim i, j As Short
        ' Vorg keeps the caller's aktuall value so that it can be put back at the very end, after
        ' the tree and AnzeigeAK are done.
        Dim Vorg As Boolean
        Dim Str As String
        ' Root is the single top node, Knoden the group being filled and BaumX the leaf just
        ' added. Knoden and BaumX are reused for every group and leaf, so after each block only
        ' the last one is still referenced.
        Dim Root, Knoden, BaumX As TreeNode
        ' Mnu stays Nothing until one of the Select cases below assigns it.
        Dim Mnu As String()

        ' Assigning TreeNode.Checked below raises the tree's BeforeCheck and AfterCheck events for
        ' each node. aktuall is held False for the whole rebuild and set back to its earlier value
        ' at the end.
        Vorg = aktuall
        ' No Try block guards the rest of the method. If anything below throws, the method leaves
        ' aktuall at False instead of restoring Vorg.
        aktuall = False
        ' Mnu lists the name prefixes of menu items to hide for the edition. ProgArtWahl must be 0
        ' to 4; any other value leaves Mnu as Nothing, and the loop below then throws on
        ' Mnu.Length.
        Select Case Programm.ProgArtWahl  'Aktive Punkte einstellen
            ' Edition 0 keeps the 2D dimension items but drops the four 3D dimension items given
            ' by full name, the Ansicht view item, the whole 3D feature group and the design item.
            Case 0  '2D BVPROFI
                Mnu = {"mnuB_Linear3D", "mnuB_Radius3D", "mnuB_Durchmesser3D", "mnuB_Winkel3D", "mnuV_Ansicht",
                       "mnu3_", "mnuP_Design"}
            Case 1  '3D DWGView
                ' Edition 1 keeps every mnuB_ item, including the 3D dimension ones, and hides
                ' only the 3D feature group and the design item.
                Mnu = {"mnu3_", "mnuP_Design"}
            Case 2  'ML BVPROOFI
                ' This is an empty array rather than Nothing, so the hiding loop runs zero times
                ' and every item stays as it is.
                ReDim Mnu(-1)
            ' Edition 3 hides whole groups by short prefixes such as "mnuZ_" and "mnuB_", then
            ' single V, P and O items by full name. Names such as mnuV_Neu, mnuP_Blockverwaltung,
            ' mnuP_AttListe, mnuO_Layer, mnuO_LayerSeite or mnuO_Einstellungen match none of these
            ' prefixes, so such items keep their state.
            Case 3  '2D Admin-Modus
                Mnu = {"mnuZ_", "mnu3_", "mnuÄ_", "mnuS_", "mnuB_", "mnuM_", "mnuV_Öffnen", "mnuV_Rahmen",
                       "mnuV_Ansicht", "mnuV_Pos", "mnuV_PosSort", "mnuV_STK", "mnuV_DatenEditor", "mnuV_Separator",
                       "mnuP_TAEM", "mnuP_ElementeRedu", "mnuP_Stapelverarbeitung", "mnuP_Bohrlochliste", "mnuP_Design",
                       "mnuP_Separator", "mnuO_Maßstab", "mnuO_RefListe", "mnuO_Editor", "mnuO_Separator"}
            ' Edition 4 hides mnuP_Blockverwaltung but not mnuP_TAEM, mnuO_Layer, mnuO_LayerSeite
            ' or mnuO_Einstellungen. Of the two tooltips set here, only mnuP_TAEM belongs to an
            ' item that stays visible.
            Case 4  '2D APDates Core
                ' These two tooltips are set whatever the mTT setting is.
                mnuP_Blockverwaltung.ToolTipText = Sp.BuS(0)
                mnuP_TAEM.ToolTipText = Sp.Te(0)
                ' The single prefix "mnuV_" covers every V item, including those that edition 3
                ' lists one by one.
                Mnu = {"mnuZ_", "mnu3_", "mnuÄ_", "mnuS_", "mnuB_", "mnuM_", "mnuV_", "mnuP_Blockverwaltung",
                        "mnuP_ElementeRedu", "mnuP_Stapelverarbeitung",
                        "mnuP_AttListe", "mnuP_Bohrlochliste", "mnuP_Design", "mnuP_Separator", "mnuO_Maßstab",
                        "mnuO_RefListe", "mnuO_Editor"}
        End Select
        ' With no top-level items the outer loop runs zero times. Items.Count is read once, when
        ' the loop starts.
        For i = 0 To mnuÜbersicht.Items.Count - 1
            ' Each item is tested against every prefix, even after one has matched. A second match
            ' only repeats the same two assignments.
            For j = 0 To Mnu.Length - 1
                ' Names match by prefix, so "mnu3_" hides every item whose name begins with it,
                ' and "mnuV_Pos" also catches "mnuV_PosSort". Only the top-level Items collection
                ' of mnuÜbersicht is scanned.
                If mnuÜbersicht.Items(i).Name.StartsWith(Mnu(j)) Then
                    ' This loop only hides and disables. Nothing here makes an item visible again,
                    ' so a later call for another edition cannot bring back items that an earlier
                    ' call hid.
                    mnuÜbersicht.Items(i).Visible = False
                    mnuÜbersicht.Items(i).Enabled = False
                End If
            Next
        Next
        ' The caption is the two strings joined directly, with nothing added between them, so any
        ' separating space must come from Sp.Ues(0) or Programm.Überschrift.
        Me.Text = Sp.Ues(0) & Programm.Überschrift
        ' The form is left hidden when this method returns; nothing here shows it again.
        Me.Visible = False
        ' The same stored setting switches the tooltips and the form's ControlBox together.
        If Reg.Lesen("Einstellungen", "mTT") Then
            ' The stored value is used directly as the If condition. It is read under the literal
            ' section "Einstellungen", while the tree states further down are read under the Key
            ' field.
            ControlBox = True
            mnuÜbersicht.ShowItemToolTips = True
            ' The five mnuTs tooltips take the consecutive entries Alle(25) to Alle(29). An entry
            ' inserted into that list would shift all five.
            mnuTsErw.ToolTipText = Sp.Alle(25)
            mnuTsFix.ToolTipText = Sp.Alle(26)
            mnuTsMin.ToolTipText = Sp.Alle(27)
            mnuTsHilf.ToolTipText = Sp.Alle(28)
            mnuTsAus.ToolTipText = Sp.Alle(29)
            ' mnuTsLay and mnuO_Layer share La(0), and mnuTsInf and mnuO_Einstellungen share
            ' Einstell(0). The same two texts label the nodes "A_O_1" and "A_O_3".
            mnuTsLay.ToolTipText = Sp.La(0)
            mnuTsInf.ToolTipText = Sp.Einstell(0)
            ' Within this method, Ues supplies the title (0), the background caption (1), the root
            ' and most group captions (2 to 9), the 3D group caption (11) and this tooltip (12).
            mnuTsInfo.ToolTipText = Sp.Ues(12)

            ' The seven mnuZ_ tooltips use the same texts, in the same order, as the leaves
            ' "A_Z_1" to "A_Z_7".
            mnuZ_Bohrung.ToolTipText = Sp.Bo(0)
            mnuZ_Gewinde.ToolTipText = Sp.Ge(0)
            mnuZ_Nuten.ToolTipText = Sp.Nu(0)
            mnuZ_Senkungen.ToolTipText = Sp.Se(0)
            mnuZ_Einstiche.ToolTipText = Sp.Eins(0)
            mnuZ_Mittellinie.ToolTipText = Sp.Mit(0)
            mnuZ_Schraffur.ToolTipText = Sp.SRA(0)

            ' These thirteen texts match "A_3_1" to "A_3_13" in order. They are assigned in every
            ' edition, though the matching nodes exist only for edition 2, and editions 0, 1, 3
            ' and 4 hide the mnu3_ items.
            mnu3_Bohrung.ToolTipText = Sp.BO3(0)
            mnu3_Gewinde.ToolTipText = Sp.GE3(0)
            mnu3_GewindeZapfen.ToolTipText = Sp.GZ3(0)
            mnu3_NutenTaschen.ToolTipText = Sp.NT3(0)
            mnu3_Senkungen.ToolTipText = Sp.SE3(0)
            mnu3_Einstich.ToolTipText = Sp.EI3(0)
            mnu3_Text.ToolTipText = Sp.TE3(0)
            mnu3_Freistich.ToolTipText = Sp.FR3(0)
            mnu3_Rändeln.ToolTipText = Sp.RA3(0)
            mnu3_Zentrierbohrung.ToolTipText = Sp.ZE3(0)
            mnu3_Bohrbild.ToolTipText = Sp.BB3(0)
            mnu3_ListePos.ToolTipText = Sp.PL3(0)
            mnu3_GewindeEcht.ToolTipText = Sp.GC3(0)

            ' The five mnuÄ_ texts match "A_Ä_1" to "A_Ä_5" in order.
            mnuÄ_Text.ToolTipText = Sp.Txt(0)
            mnuÄ_Radius.ToolTipText = Sp.Rad(0)
            mnuÄ_Fase.ToolTipText = Sp.Fas(0)
            mnuÄ_Polyline.ToolTipText = Sp.Pol(0)
            mnuÄ_Verdecken.ToolTipText = Sp.Ver(0)

            ' The eight mnuS_ texts match "A_S_1" to "A_S_8" in order.
            mnuS_OFZ.ToolTipText = Sp.OFZ(0)
            mnuS_TEXT.ToolTipText = Sp.Text(0)
            mnuS_FLT.ToolTipText = Sp.FLT(0)
            mnuS_SCHweisszeichen.ToolTipText = Sp.Schw(0)
            mnuS_Kantensymbol.ToolTipText = Sp.Ka(0)
            mnuS_Freistich.ToolTipText = Sp.Fre(0)
            mnuS_Rändeln.ToolTipText = Sp.Rae(0)
            mnuS_Zentrierbohrung.ToolTipText = Sp.Zen(0)

            ' Tooltips and tree nodes share the same Sp entries. For example, Bem(21) is both the
            ' tooltip of mnuB_WinkelP and the text of node "A_B_6", so a change to one list should
            ' be made in the other.
            mnuB_LinearHorVer.ToolTipText = Sp.Bem(1)
            ' The menu assigns the Bem entries in list order, with Bem(21) placed after Bem(5).
            ' The tree below follows the same order, so its node numbers stop equalling the Bem
            ' index from "A_B_6" on.
            mnuB_LinearGedr.ToolTipText = Sp.Bem(2)
            mnuB_Radius.ToolTipText = Sp.Bem(3)
            mnuB_Durchmesser.ToolTipText = Sp.Bem(4)
            mnuB_Winkel.ToolTipText = Sp.Bem(5)
            mnuB_WinkelP.ToolTipText = Sp.Bem(21)
            mnuB_Bogen.ToolTipText = Sp.Bem(6)
            mnuB_Basis.ToolTipText = Sp.Bem(7)
            mnuB_Weiter.ToolTipText = Sp.Bem(8)
            mnuB_HalbSchnitt.ToolTipText = Sp.Bem(9)

            ' For the 3D dimension items the index equals the node number: Bem(11) to Bem(14)
            ' label "A_B_11" to "A_B_14", and Bem(15) below labels "A_B_15".
            mnuB_Linear3D.ToolTipText = Sp.Bem(11)
            mnuB_Radius3D.ToolTipText = Sp.Bem(12)
            mnuB_Durchmesser3D.ToolTipText = Sp.Bem(13)
            mnuB_Winkel3D.ToolTipText = Sp.Bem(14)
            mnuB_Sort.ToolTipText = Sp.Bem(15)
            ' After Bem(15), the B group continues with BT(0), Tol(0) and Tol(22), which label
            ' "A_B_16" to "A_B_18".
            mnuB_Textbearbeitung.ToolTipText = Sp.BT(0)
            mnuB_Toleranz.ToolTipText = Sp.Tol(0)
            mnuB_ToleranzListe.ToolTipText = Sp.Tol(22)

            ' mnuV_Pos and mnuV_PosSort share their texts with "A_V_6" and "A_V_7", and mnuV_STK
            ' further down shares its text with "A_V_8".
            mnuV_Pos.ToolTipText = Sp.PosER(0)
            mnuV_PosSort.ToolTipText = Sp.PosSo(0)
            ' The thirteen mnuM_ texts match "A_M_1" to "A_M_13" in order.
            mnuM_Scheibe.ToolTipText = Sp.Sch(0)
            mnuM_Mutter.ToolTipText = Sp.Mu(0)
            mnuM_Sicherung.ToolTipText = Sp.SSI(0)
            mnuM_Zylinderschraube.ToolTipText = Sp.SI(0)
            mnuM_Sechskantschraube.ToolTipText = Sp.SA(0)
            mnuM_Senkschrauben.ToolTipText = Sp.SS(0)
            mnuM_GeStift.ToolTipText = Sp.GS(0)
            mnuM_Sicherungsringe.ToolTipText = Sp.SiRi(0)
            mnuM_Feder.ToolTipText = Sp.Fed(0)
            mnuM_Profil.ToolTipText = Sp.Pro(0)
            mnuM_Kugellager.ToolTipText = Sp.Wälz(0)
            mnuM_Bolzen.ToolTipText = Sp.BZ(0)
            mnuM_Zahn.ToolTipText = Sp.ZA(0)

            ' The V tooltips follow a different order from the V nodes. The tree uses ND(0),
            ' Ra(0), An(0), ZPv(0) and DE(0) for "A_V_1" to "A_V_5", so ZPv(0), assigned second
            ' here, labels the fourth node.
            mnuV_Neu.ToolTipText = Sp.ND(0)
            mnuV_Öffnen.ToolTipText = Sp.ZPv(0)
            mnuV_Rahmen.ToolTipText = Sp.Ra(0)
            mnuV_Ansicht.ToolTipText = Sp.An(0)
            mnuV_STK.ToolTipText = Sp.PosSt(0)
            mnuV_DatenEditor.ToolTipText = Sp.DE(0)

            ' These two lines repeat the edition 4 assignments above, so in edition 4 the same
            ' texts are simply set again.
            mnuP_Blockverwaltung.ToolTipText = Sp.BuS(0)
            mnuP_TAEM.ToolTipText = Sp.Te(0)
            ' These mnuP_ texts label "A_P_1" to "A_P_6" in order. Des(0) goes to "A_P_7", in
            ' edition 2 only.
            mnuP_ElementeRedu.ToolTipText = Sp.ER(0)
            mnuP_Stapelverarbeitung.ToolTipText = Sp.SV(0)
            mnuP_Bohrlochliste.ToolTipText = Sp.BL(0)
            mnuP_AttListe.ToolTipText = Sp.ATT(0)
            mnuP_Design.ToolTipText = Sp.Des(0)

            ' The six mnuO_ texts match "A_O_1" to "A_O_6" in order.
            mnuO_Layer.ToolTipText = Sp.La(0)
            mnuO_LayerSeite.ToolTipText = Sp.LS(0)
            mnuO_Einstellungen.ToolTipText = Sp.Einstell(0)
            mnuO_Maßstab.ToolTipText = Sp.Mass(0)
            mnuO_RefListe.ToolTipText = Sp.Ref(0)
            mnuO_Editor.ToolTipText = Sp.Ed(0)
        Else
            ' Tooltip texts set by an earlier call with the setting on are not cleared here.
            ' ShowItemToolTips set to False only stops mnuÜbersicht from showing its item
            ' tooltips.
            ControlBox = False
            mnuÜbersicht.ShowItemToolTips = False
        End If
        ' These captions are set in every edition, independent of the mTT setting.
        mnuErweitern.Text = Sp.Alle(14)
        mnuReduzieren.Text = Sp.Alle(15)
        ' HinterGrundFarbeT takes Ues(1), the entry right after the title prefix Ues(0).
        HinterGrundFarbeT.Text = Sp.Ues(1)
        ' The tree is cleared first so a repeated call rebuilds it instead of adding a second copy
        ' of every node.
        L.Nodes.Clear()
        ' The tree is built only for editions 0 to 2. Editions 3 and 4 hide L, which stays empty
        ' after the Clear above.
        Select Case Programm.ProgArtWahl
            ' Edition 0 ends with 67 leaves under 8 groups. Edition 1 has 71, since the four 3D
            ' dimension leaves are added. Edition 2 has 85 under 9 groups, adding the thirteen 3D
            ' leaves and the design leaf. Each group and each leaf costs one Vorgabe and one Lesen
            ' call.
            Case 0, 1, 2
                ' Str holds the key prefix of the group being built. Each leaf key is Str followed
                ' by its number, and Str is reassigned before every group.
                Str = "A_"
                ' The root "A_" is always checked and has no stored state of its own; only the
                ' group and leaf nodes are read from the settings.
                Root = L.Nodes.Add(Str, Sp.Ues(2))
                Root.Checked = True

                'Namen der Zeichnungen
                Str = "A_Z_"
                ' Nodes.Add with a key and a text sets the node's Name to the key, and that Name
                ' is what Reg.Vorgabe and Reg.Lesen receive. The group name keeps its trailing
                ' underscore, so "A_Z_" is stored apart from the leaves "A_Z_1" and onward.
                Knoden = Root.Nodes.Add(Str, Sp.Ues(3))
                ' Vorgabe runs before Lesen so a node with no stored value yet still comes up
                ' checked. The node Name is also the settings value name, so "A_Z_" & "1" reads
                ' and writes "A_Z_1"; renaming or renumbering a node makes it read a different
                ' stored state.
                Reg.Vorgabe(Key, Knoden.Name, True)
                ' Group and leaf states are read independently, so an unchecked group does not
                ' uncheck its children here.
                Knoden.Checked = Reg.Lesen(Key, Knoden.Name)
                ' Leaf "A_Z_1" shows Sp.Bo(0), the same text as the mnuZ_Bohrung tooltip.
                BaumX = Knoden.Nodes.Add(Str & "1", Sp.Bo(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "2", Sp.Ge(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "3", Sp.Nu(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "4", Sp.Se(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "5", Sp.Eins(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "6", Sp.Mit(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "7", Sp.SRA(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)

                ' The 3D group exists only for edition 2, in line with editions 0 and 1, which
                ' hide every "mnu3_" item.
                If Programm.ProgArtWahl = 2 Then    'BVPROFI RBA
                    ' Adding the 3D group here places it second. The edition 2 root then holds Z,
                    ' 3, Ä, S, B, M, V, P and O in that order, while editions 0 and 1 go straight
                    ' from Z to Ä, and their "A_3_" states are never read.
                    Str = "A_3_"
                    Knoden = Root.Nodes.Add(Str, Sp.Ues(11))
                    Reg.Vorgabe(Key, Knoden.Name, True)
                    Knoden.Checked = Reg.Lesen(Key, Knoden.Name)
                    BaumX = Knoden.Nodes.Add(Str & "1", Sp.BO3(0))
                    Reg.Vorgabe(Key, BaumX.Name, True)
                    BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                    BaumX = Knoden.Nodes.Add(Str & "2", Sp.GE3(0))
                    Reg.Vorgabe(Key, BaumX.Name, True)
                    BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                    BaumX = Knoden.Nodes.Add(Str & "3", Sp.GZ3(0))
                    Reg.Vorgabe(Key, BaumX.Name, True)
                    BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                    BaumX = Knoden.Nodes.Add(Str & "4", Sp.NT3(0))
                    Reg.Vorgabe(Key, BaumX.Name, True)
                    BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                    BaumX = Knoden.Nodes.Add(Str & "5", Sp.SE3(0))
                    Reg.Vorgabe(Key, BaumX.Name, True)
                    BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                    BaumX = Knoden.Nodes.Add(Str & "6", Sp.EI3(0))
                    Reg.Vorgabe(Key, BaumX.Name, True)
                    BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                    BaumX = Knoden.Nodes.Add(Str & "7", Sp.TE3(0))
                    Reg.Vorgabe(Key, BaumX.Name, True)
                    BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                    BaumX = Knoden.Nodes.Add(Str & "8", Sp.FR3(0))
                    Reg.Vorgabe(Key, BaumX.Name, True)
                    BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                    BaumX = Knoden.Nodes.Add(Str & "9", Sp.RA3(0))
                    Reg.Vorgabe(Key, BaumX.Name, True)
                    BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                    BaumX = Knoden.Nodes.Add(Str & "10", Sp.ZE3(0))
                    Reg.Vorgabe(Key, BaumX.Name, True)
                    BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                    BaumX = Knoden.Nodes.Add(Str & "11", Sp.BB3(0))
                    Reg.Vorgabe(Key, BaumX.Name, True)
                    BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                    BaumX = Knoden.Nodes.Add(Str & "12", Sp.PL3(0))
                    Reg.Vorgabe(Key, BaumX.Name, True)
                    BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                    BaumX = Knoden.Nodes.Add(Str & "13", Sp.GC3(0))
                    Reg.Vorgabe(Key, BaumX.Name, True)
                    BaumX.Checked = Reg.Lesen(Key, BaumX.Name)

                End If
                ' The Ä group has five leaves. It is the third group in edition 2 and the second
                ' in editions 0 and 1.
                Str = "A_Ä_"
                Knoden = Root.Nodes.Add(Str, Sp.Ues(4))
                Reg.Vorgabe(Key, Knoden.Name, True)
                Knoden.Checked = Reg.Lesen(Key, Knoden.Name)
                BaumX = Knoden.Nodes.Add(Str & "1", Sp.Txt(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "2", Sp.Rad(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "3", Sp.Fas(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "4", Sp.Pol(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "5", Sp.Ver(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)

                ' The S group's eight leaves reuse the mnuS_ tooltip texts in the same order.
                Str = "A_S_"
                Knoden = Root.Nodes.Add(Str, Sp.Ues(5))
                Reg.Vorgabe(Key, Knoden.Name, True)
                Knoden.Checked = Reg.Lesen(Key, Knoden.Name)
                BaumX = Knoden.Nodes.Add(Str & "1", Sp.OFZ(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "2", Sp.Text(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "3", Sp.FLT(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "4", Sp.Schw(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "5", Sp.Ka(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "6", Sp.Fre(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "7", Sp.Rae(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "8", Sp.Zen(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)

                Str = "A_B_"
                ' This group takes its caption from Bem(0) rather than from Ues, and every leaf
                ' except the last three also takes its text from Bem.
                Knoden = Root.Nodes.Add(Str, Sp.Bem(0))
                Reg.Vorgabe(Key, Knoden.Name, True)
                Knoden.Checked = Reg.Lesen(Key, Knoden.Name)
                BaumX = Knoden.Nodes.Add(Str & "1", Sp.Bem(1))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "2", Sp.Bem(2))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "3", Sp.Bem(3))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "4", Sp.Bem(4))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "5", Sp.Bem(5))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "6", Sp.Bem(21))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                ' From here the leaf number runs one ahead of the Bem index, because Bem(21) took
                ' slot 6. So "A_B_7" gets Bem(6), "A_B_9" gets Bem(8), the mnuB_Weiter text, and
                ' "A_B_10" gets Bem(9).
                BaumX = Knoden.Nodes.Add(Str & "7", Sp.Bem(6))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "8", Sp.Bem(7))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "9", Sp.Bem(8))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "10", Sp.Bem(9))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                ' Only editions 1 and 2 reach this inside the 0 to 2 case; edition 0 hides the
                ' mnuB_..3D menu items and gets no nodes here. For edition 0 the keys jump from
                ' "A_B_10" to "A_B_15", so every remaining node keeps the same stored key in every
                ' edition.
                If Programm.ProgArtWahl >= 1 Then
                    BaumX = Knoden.Nodes.Add(Str & "11", Sp.Bem(11))
                    Reg.Vorgabe(Key, BaumX.Name, True)
                    BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                    BaumX = Knoden.Nodes.Add(Str & "12", Sp.Bem(12))
                    Reg.Vorgabe(Key, BaumX.Name, True)
                    BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                    BaumX = Knoden.Nodes.Add(Str & "13", Sp.Bem(13))
                    Reg.Vorgabe(Key, BaumX.Name, True)
                    BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                    BaumX = Knoden.Nodes.Add(Str & "14", Sp.Bem(14))
                    Reg.Vorgabe(Key, BaumX.Name, True)
                    BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                End If
                ' For edition 0 the B group ends with 14 leaves: 1 to 10, then 15 to 18. Editions
                ' 1 and 2 have all 18.
                BaumX = Knoden.Nodes.Add(Str & "15", Sp.Bem(15))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "16", Sp.BT(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "17", Sp.Tol(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "18", Sp.Tol(22))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)

                Str = "A_M_"
                ' The M group takes Ues(6) as its caption and has thirteen leaves, in the same
                ' order as the mnuM_ tooltips.
                Knoden = Root.Nodes.Add(Str, Sp.Ues(6))
                Reg.Vorgabe(Key, Knoden.Name, True)
                Knoden.Checked = Reg.Lesen(Key, Knoden.Name)
                BaumX = Knoden.Nodes.Add(Str & "1", Sp.Sch(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "2", Sp.Mu(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "3", Sp.SSI(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "4", Sp.SI(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "5", Sp.SA(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "6", Sp.SS(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "7", Sp.GS(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "8", Sp.SiRi(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "9", Sp.Fed(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "10", Sp.Pro(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "11", Sp.Wälz(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "12", Sp.BZ(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "13", Sp.ZA(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)

                Str = "A_V_"
                ' The V group has eight leaves, and PosER, PosSo and PosSt take the last three
                ' slots.
                Knoden = Root.Nodes.Add(Str, Sp.Ues(7))
                Reg.Vorgabe(Key, Knoden.Name, True)
                Knoden.Checked = Reg.Lesen(Key, Knoden.Name)
                BaumX = Knoden.Nodes.Add(Str & "1", Sp.ND(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "2", Sp.Ra(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "3", Sp.An(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "4", Sp.ZPv(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "5", Sp.DE(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "6", Sp.PosER(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "7", Sp.PosSo(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "8", Sp.PosSt(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)

                Str = "A_P_"
                ' The P group has six leaves in editions 0 and 1 and seven in edition 2.
                Knoden = Root.Nodes.Add(Str, Sp.Ues(8))
                Reg.Vorgabe(Key, Knoden.Name, True)
                Knoden.Checked = Reg.Lesen(Key, Knoden.Name)
                BaumX = Knoden.Nodes.Add(Str & "1", Sp.BuS(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "2", Sp.Te(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "3", Sp.ER(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "4", Sp.SV(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "5", Sp.BL(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "6", Sp.ATT(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                ' This node is added for edition 2 only, in line with editions 0 and 1 hiding
                ' mnuP_Design.
                If Programm.ProgArtWahl = 2 Then    'BVPROFI RBA
                    BaumX = Knoden.Nodes.Add(Str & "7", Sp.Des(0))
                    Reg.Vorgabe(Key, BaumX.Name, True)
                    BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                End If

                Str = "A_O_"
                ' The O group is the last one built, with six leaves, before the root is expanded.
                Knoden = Root.Nodes.Add(Str, Sp.Ues(9))
                Reg.Vorgabe(Key, Knoden.Name, True)
                Knoden.Checked = Reg.Lesen(Key, Knoden.Name)
                BaumX = Knoden.Nodes.Add(Str & "1", Sp.La(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "2", Sp.LS(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "3", Sp.Einstell(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "4", Sp.Mass(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "5", Sp.Ref(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                BaumX = Knoden.Nodes.Add(Str & "6", Sp.Ed(0))
                Reg.Vorgabe(Key, BaumX.Name, True)
                BaumX.Checked = Reg.Lesen(Key, BaumX.Name)
                ' Only the root is expanded, so the groups show with their leaves collapsed.
                Root.Expand()
                ' This runs only after every node has its stored state, and only for editions 0 to
                ' 2.
                AnzeigeAK()

            ' Neither Case 3 nor Case 4 reads or writes any stored node state.
            Case 3
                ' Nothing in this method sets L.Visible back to True. After a call for edition 3
                ' or 4, the tree stays hidden even if a later call rebuilds it for edition 0 to 2.
                L.Visible = False

            Case 4
                L.Visible = False

        End Select
        ' AnzeigeAK ran above while aktuall was still False. Restoring Vorg, rather than setting
        ' True, hands back exactly the value the caller had.
        aktuall = Vorg
    End Sub
End Class
