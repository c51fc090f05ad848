' Placeholder images of the program: every name used in src/ points at one blank picture
' (Resources\Leer.png, the three form icons at Resources\Leer.ico).
Namespace My.Resources
    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then resourceMan = New Global.System.Resources.ResourceManager("PellaTra.Resources", GetType(Resources).Assembly)
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property _04_Mehrfach() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_04_Mehrfach"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_1M_Sicherung() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_1M_Sicherung"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_1Z_BO() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_1Z_BO"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_1Z_EIN() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_1Z_EIN"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_1Z_GE() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_1Z_GE"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_1Z_MIT() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_1Z_MIT"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_1Z_NU() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_1Z_NU"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_1Z_SCH() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_1Z_SCH"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_1Z_SE() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_1Z_SE"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_1Ä_FA() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_1Ä_FA"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_1Ä_PO() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_1Ä_PO"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_1Ä_RA() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_1Ä_RA"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_1Ä_TE() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_1Ä_TE"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_1Ä_VD() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_1Ä_VD"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_2B_3DDurch() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_2B_3DDurch"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_2B_3DHor() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_2B_3DHor"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_2B_3DRadius() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_2B_3DRadius"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_2B_3DWinkel() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_2B_3DWinkel"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_2B_Basis() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_2B_Basis"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_2B_Bogen() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_2B_Bogen"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_2B_Durch() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_2B_Durch"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_2B_Ger() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_2B_Ger"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_2B_halb() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_2B_halb"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_2B_Hor() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_2B_Hor"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_2B_Radius() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_2B_Radius"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_2B_Sort() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_2B_Sort"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_2B_TextBearb() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_2B_TextBearb"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_2B_weiter() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_2B_weiter"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_2B_Winkel() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_2B_Winkel"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_2B_WinkelP() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_2B_WinkelP"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_2S_FLT() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_2S_FLT"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_2S_Freistich() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_2S_Freistich"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_2S_Kanten() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_2S_Kanten"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_2S_OFZ() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_2S_OFZ"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_2S_POS() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_2S_POS"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_2S_PosSort() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_2S_PosSort"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_2S_Rändeln() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_2S_Rändeln"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_2S_Schw() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_2S_Schw"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_2S_Text() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_2S_Text"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_2S_Tol() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_2S_Tol"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_2S_TolListe() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_2S_TolListe"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_2S_Zentrierbohrung() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_2S_Zentrierbohrung"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_3D_Bohrbild() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_3D_Bohrbild"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_3D_Bohrung() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_3D_Bohrung"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_3D_EchtGewinde() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_3D_EchtGewinde"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_3D_Einstich() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_3D_Einstich"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_3D_Freistich() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_3D_Freistich"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_3D_Gewinde() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_3D_Gewinde"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_3D_GewindeZapfen() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_3D_GewindeZapfen"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_3D_NutTaschen() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_3D_NutTaschen"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_3D_PositionListe() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_3D_PositionListe"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_3D_Rändeln() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_3D_Rändeln"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_3D_Senkung() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_3D_Senkung"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_3D_Text() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_3D_Text"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_3D_Zentrierbohrung() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_3D_Zentrierbohrung"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_3M_Bolzen() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_3M_Bolzen"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_3M_Feder() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_3M_Feder"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_3M_GeSift() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_3M_GeSift"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_3M_Kugellager() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_3M_Kugellager"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_3M_Mutter() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_3M_Mutter"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_3M_Profil() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_3M_Profil"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_3M_Scheibe() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_3M_Scheibe"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_3M_SenK() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_3M_SenK"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_3M_Sich() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_3M_Sich"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_3M_SKa() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_3M_SKa"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_3M_SKi() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_3M_SKi"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_3M_Zahnrad() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_3M_Zahnrad"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_4O_Ansicht() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_4O_Ansicht"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_4O_Attribute() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_4O_Attribute"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_4O_BV() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_4O_BV"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_4O_DatenEditor() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_4O_DatenEditor"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_4O_EDITOR() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_4O_EDITOR"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_4O_Einstellungen() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_4O_Einstellungen"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_4O_ElementeReduzieren() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_4O_ElementeReduzieren"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_4O_Layer() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_4O_Layer"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_4O_LayerSeite() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_4O_LayerSeite"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_4O_MaßStab() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_4O_MaßStab"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_4O_neu() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_4O_neu"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_4O_Rahmen() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_4O_Rahmen"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_4O_Ref() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_4O_Ref"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_4O_Stk() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_4O_Stk"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_4O_TAEM() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_4O_TAEM"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_4O_öffnen() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_4O_öffnen"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_5O_Design() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_5O_Design"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_5P_BLL() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_5P_BLL"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property _1Ü_5P_Stapelverarbeirung() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1Ü_5P_Stapelverarbeirung"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Ansicht_Einzelheit_01() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Ansicht_Einzelheit_01"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Ansicht_Einzelheit_02() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Ansicht_Einzelheit_02"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Ansicht_Schnitt_01() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Ansicht_Schnitt_01"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Ansicht_Schnitt_02() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Ansicht_Schnitt_02"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Ansicht_Schnitt_03() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Ansicht_Schnitt_03"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Ansicht_Schnitt_04() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Ansicht_Schnitt_04"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property AnsichtExplode() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("AnsichtExplode"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property AnsichtWahl_ML() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("AnsichtWahl_ML"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property AnsichtWahl_MM() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("AnsichtWahl_MM"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property AnsichtWahl_MR() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("AnsichtWahl_MR"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property AnsichtWahl_MRR() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("AnsichtWahl_MRR"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property AnsichtWahl_OL() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("AnsichtWahl_OL"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property AnsichtWahl_OM() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("AnsichtWahl_OM"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property AnsichtWahl_OR() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("AnsichtWahl_OR"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property AnsichtWahl_UL() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("AnsichtWahl_UL"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property AnsichtWahl_UM() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("AnsichtWahl_UM"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property AnsichtWahl_UR() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("AnsichtWahl_UR"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Bem_D() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bem_D"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Bem_G() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bem_G"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Bem_G0() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bem_G0"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Bem_G1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bem_G1"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Bem_G2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bem_G2"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Bem_Gr() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bem_Gr"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Bem_KL() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bem_KL"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Bem_M() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bem_M"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Bem_PG() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bem_PG"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Bem_PM() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bem_PM"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Bem_Qu() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bem_Qu"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Bem_ST() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bem_ST"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Bem_T0() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bem_T0"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Bem_T1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bem_T1"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Bem_T2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bem_T2"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Bem_T3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bem_T3"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Bem_Ue() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bem_Ue"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Bem_Um() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bem_Um"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Bem_Un() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bem_Un"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Bem_x45() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bem_x45"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Bohrung1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bohrung1"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Bohrung2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bohrung2"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Bohrung3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bohrung3"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Bohrung4() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bohrung4"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Bohrung5() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bohrung5"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Bohrung6() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bohrung6"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Bohrung7() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bohrung7"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Bohrung8() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bohrung8"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property BS() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BS"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property BS_16x16() As Global.System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("BS_16x16"), Global.System.Drawing.Icon)
            End Get
        End Property
        Friend ReadOnly Property CM_AusR_Links() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CM_AusR_Links"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property CM_AusR_Rechts() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CM_AusR_Rechts"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property CM_AusR_Zentriert() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CM_AusR_Zentriert"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property DwgEditBerchFl() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DwgEditBerchFl"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property DwgEditBerchRd() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DwgEditBerchRd"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property DwgEditBerchRo() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DwgEditBerchRo"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property DwgEditBerchSk() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DwgEditBerchSk"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property DwgEditBerchVK() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DwgEditBerchVK"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property EINST01() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("EINST01"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property EINST02() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("EINST02"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property EINST03() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("EINST03"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property EINST04() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("EINST04"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property EINST05() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("EINST05"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property EINST06() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("EINST06"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property EINST07() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("EINST07"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property EINST08() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("EINST08"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property EINST_SP_deu() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("EINST_SP_deu"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property EINST_SP_EngUsa() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("EINST_SP_EngUsa"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property EINSTEP2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("EINSTEP2"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property EINSTEP3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("EINSTEP3"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property eMailSenden() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("eMailSenden"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Fase01() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Fase01"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Fase02() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Fase02"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Fase03() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Fase03"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Fase04() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Fase04"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Fase05() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Fase05"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Fase06() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Fase06"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Fase07() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Fase07"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Freistich_01() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Freistich_01"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Freistich_02() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Freistich_02"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Freistich_03() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Freistich_03"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Freistich_04() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Freistich_04"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Freistich_05() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Freistich_05"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Freistich_06() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Freistich_06"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Freistich_07() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Freistich_07"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Freistich_08() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Freistich_08"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Gewinde1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Gewinde1"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Gewinde2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Gewinde2"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Gewinde3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Gewinde3"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Gewinde4() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Gewinde4"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Gewinde5() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Gewinde5"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Gewinde6() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Gewinde6"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Gewinde7() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Gewinde7"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Gewinde8() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Gewinde8"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Gewinde_00() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Gewinde_00"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Gewinde_01() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Gewinde_01"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Gewinde_02() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Gewinde_02"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Gewinde_03() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Gewinde_03"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Gewinde_04() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Gewinde_04"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Gewinde_05() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Gewinde_05"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Gewinde_06() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Gewinde_06"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Gewinde_07() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Gewinde_07"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Hilfe_Home() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Hilfe_Home"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Hilfe_Vor() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Hilfe_Vor"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Hilfe_zurück() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Hilfe_zurück"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Layer_F1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Layer_F1"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Layer_F2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Layer_F2"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Layer_F250() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Layer_F250"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Layer_F251() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Layer_F251"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Layer_F252() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Layer_F252"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Layer_F253() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Layer_F253"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Layer_F254() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Layer_F254"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Layer_F255() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Layer_F255"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Layer_F3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Layer_F3"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Layer_F4() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Layer_F4"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Layer_F5() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Layer_F5"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Layer_F6() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Layer_F6"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Layer_F7() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Layer_F7"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Layer_F8() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Layer_F8"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Layer_F9() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Layer_F9"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property LayerW01() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LayerW01"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property LayerW02() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LayerW02"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property LayerW03() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LayerW03"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Liste_00_KeinUser() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Liste_00_KeinUser"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnu_Fläche() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnu_Fläche"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnu_Körper() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnu_Körper"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuDoppelPfeilNachLinks() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuDoppelPfeilNachLinks"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuExit() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuExit"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuPfeilNachunten() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuPfeilNachunten"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuPfeilNachUntenKreuz() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuPfeilNachUntenKreuz"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuPV_aendern() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuPV_aendern"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuPV_block() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuPV_block"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuPV_einfügen_B() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuPV_einfügen_B"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuPV_einfügen_M() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuPV_einfügen_M"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuPV_gruppe() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuPV_gruppe"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuPV_Kopieren() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuPV_Kopieren"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuPV_Kopieren2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuPV_Kopieren2"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuPV_loeschen() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuPV_loeschen"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuPV_neu() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuPV_neu"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuPV_oeffnen() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuPV_oeffnen"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuPV_schliessen() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuPV_schliessen"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTol() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTol"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsAktuallisieren() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsAktuallisieren"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsAus() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsAus"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsDrucken() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsDrucken"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsDruckenHoch() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsDruckenHoch"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsDruckenQuer() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsDruckenQuer"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsDwg() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsDwg"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsEditor() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsEditor"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsErw0() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsErw0"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsErw1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsErw1"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsExcel() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsExcel"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsFix0() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsFix0"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsHi24l() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsHi24l"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsHil() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsHil"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsInf() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsInf"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsLay() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsLay"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsLayAUS() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsLayAUS"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsLayEIN() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsLayEIN"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsLayS() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsLayS"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsLöschen() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsLöschen"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsMin() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsMin"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsNeueProjektEbene() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsNeueProjektEbene"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsNeuesProjekt() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsNeuesProjekt"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsNullp() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsNullp"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsOK() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsOK"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsOnlBib() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsOnlBib"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsOpen() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsOpen"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsPaint() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsPaint"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsPfadInZeichnung() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsPfadInZeichnung"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsPfadWechseln() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsPfadWechseln"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsPfeilNachOben() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsPfeilNachOben"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsPos() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsPos"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsPosKopie() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsPosKopie"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsPosSort() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsPosSort"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsPosSortSTK() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsPosSortSTK"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsPosStkEig() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsPosStkEig"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsPosWahl() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsPosWahl"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsPosWiedh() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsPosWiedh"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsPosZeigen() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsPosZeigen"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsRahmenAk() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsRahmenAk"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsRahmenDeAk() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsRahmenDeAk"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsReset() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsReset"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsSichAls() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsSichAls"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsSpeichern() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsSpeichern"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsStartp() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsStartp"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsStk() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsStk"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsStkEinfügen() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsStkEinfügen"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsTabelle() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsTabelle"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsUmbenennen() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsUmbenennen"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsVerzeichnisImExplorerÖffnen() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsVerzeichnisImExplorerÖffnen"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsVorschau() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsVorschau"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsZeichnung() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsZeichnung"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property mnuTsZoomGrenzen() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mnuTsZoomGrenzen"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property MSG_Abbruch() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("MSG_Abbruch"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property MSG_Info() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("MSG_Info"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property NUT_1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("NUT_1"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property NUT_2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("NUT_2"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property NUT_3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("NUT_3"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property NUT_4() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("NUT_4"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property NUT_5() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("NUT_5"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property NUT_6() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("NUT_6"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property NUT_7() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("NUT_7"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property NUT_8() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("NUT_8"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property NUT_EP0() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("NUT_EP0"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property NUT_EP1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("NUT_EP1"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property NUT_EP2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("NUT_EP2"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property NUT_EP3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("NUT_EP3"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property NUT_EP4() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("NUT_EP4"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property NUT_EP5() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("NUT_EP5"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property online_Hintergrund() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("online_Hintergrund"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property online_OFF() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("online_OFF"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property online_ON() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("online_ON"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property PM_16x16() As Global.System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("PM_16x16"), Global.System.Drawing.Icon)
            End Get
        End Property
        Friend ReadOnly Property PM_2D() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PM_2D"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property PM_3D() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PM_3D"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property PM_3D2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PM_3D2"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Poly01() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Poly01"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Poly02() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Poly02"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Poly03() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Poly03"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Poly04() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Poly04"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Poly05() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Poly05"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Poly06() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Poly06"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Pos3D_1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Pos3D_1"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Pos3D_2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Pos3D_2"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Pos3D_3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Pos3D_3"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Pos3D_4() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Pos3D_4"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Pos3D_5() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Pos3D_5"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Pos3D_6() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Pos3D_6"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Pos3D_7() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Pos3D_7"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Pos3D_8() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Pos3D_8"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property PosSort01() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PosSort01"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property PosSort02() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PosSort02"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property PosSort03() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PosSort03"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property PosSort04() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PosSort04"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property POSSTK_POS_LISTE() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("POSSTK_POS_LISTE"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property POSSTK_POS_PLUS() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("POSSTK_POS_PLUS"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Radius01() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Radius01"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Radius02() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Radius02"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Radius03() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Radius03"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Radius04() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Radius04"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Radius05() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Radius05"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property RahmenMnuIndex() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("RahmenMnuIndex"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Rändeln_01() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Rändeln_01"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Rändeln_02() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Rändeln_02"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Rändeln_03() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Rändeln_03"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Rändeln_04() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Rändeln_04"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Rändeln_05() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Rändeln_05"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Rändeln_06() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Rändeln_06"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Rändeln_07() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Rändeln_07"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Schraffur_01() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Schraffur_01"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Schraffur_02() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Schraffur_02"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Schraffur_03() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Schraffur_03"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Schraffur_04() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Schraffur_04"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Schraffur_05() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Schraffur_05"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Schraffur_06() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Schraffur_06"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Stausleiste_17() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Stausleiste_17"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property TE() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("TE"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property TE_16x16() As Global.System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("TE_16x16"), Global.System.Drawing.Icon)
            End Get
        End Property
        Friend ReadOnly Property TEXT_00() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("TEXT_00"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property TEXT_01() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("TEXT_01"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property TEXT_02() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("TEXT_02"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Text_03() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Text_03"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Text_04() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Text_04"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Text_05() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Text_05"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Text_06() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Text_06"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Text_07() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Text_07"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Tol_1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Tol_1"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Tol_2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Tol_2"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Tol_3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Tol_3"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Tol_4() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Tol_4"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Tol_5() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Tol_5"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Tol_6() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Tol_6"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Tol_7() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Tol_7"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property Tol_8() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Tol_8"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property TolA_1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("TolA_1"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property TolA_2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("TolA_2"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property ZentrierBohrung01() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ZentrierBohrung01"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property ZentrierBohrung02() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ZentrierBohrung02"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property ZentrierBohrung03() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ZentrierBohrung03"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property ZentrierBohrung04() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ZentrierBohrung04"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property ZentrierBohrung05() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ZentrierBohrung05"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property ZentrierBohrung06() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ZentrierBohrung06"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property ZentrierBohrung07() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ZentrierBohrung07"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property ZentrierBohrung08() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ZentrierBohrung08"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property ZentrierBohrung09() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ZentrierBohrung09"), Global.System.Drawing.Bitmap)
            End Get
        End Property
        Friend ReadOnly Property ZentrierBohrung10() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ZentrierBohrung10"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
