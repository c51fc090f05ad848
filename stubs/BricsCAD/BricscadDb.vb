' Stand-in for BricsCAD (a CAD system, not rebuilt here): the drawing database objects PellaTra calls.
Namespace BricscadDb

    Public Class AcadObject
    End Class

    Public Class AcadEntity
        Inherits AcadObject
    End Class

    Public Class AcadBlockReference
        Inherits AcadEntity
    End Class
    Public Class AcadRegion
        Inherits AcadEntity
    End Class
    Public Class Acad3DSolid
        Inherits AcadEntity
    End Class
    Public Class AcadHelix
        Inherits AcadEntity
    End Class
    Public Class AcadTable
        Inherits AcadEntity
    End Class

    Public Class AcadLayer
        Inherits AcadObject
    End Class
    Public Class AcadLayers
    End Class
    Public Class AcadBlock
        Inherits AcadObject
    End Class
    Public Class AcadBlocks
    End Class
    Public Class AcadModelSpace
        Inherits AcadBlock
    End Class
    Public Class AcadPaperSpace
        Inherits AcadBlock
    End Class
    Public Class AcadLayout
        Inherits AcadObject
    End Class
    Public Class AcadLayouts
    End Class
    Public Class AcadLineTypes
    End Class
    Public Class AcadMaterial
        Inherits AcadObject
    End Class
    Public Class AcadMaterials
    End Class
    Public Class AcadGroup
        Inherits AcadObject
    End Class
    Public Class AcadGroups
    End Class
    Public Class AcadDictionary
        Inherits AcadObject
    End Class
    Public Class AcadDictionaries
    End Class
    Public Class AcadTableStyle
        Inherits AcadObject
    End Class
    Public Class AcadSummaryInfo
    End Class
    Public Class AcadAcCmColor
    End Class

    Public Enum AcHelixTwistType
        acCCW = 0
        acCW = 1
    End Enum
    Public Enum AcSelect
        acSelectionSetWindow = 0
        acSelectionSetCrossing = 1
        acSelectionSetPrevious = 3
        acSelectionSetLast = 4
        acSelectionSetAll = 5
    End Enum
    Public Enum AcSaveAsType
        ac2010_dwg = 48
        ac2010_Template = 50
    End Enum
    Public Enum AcAttachmentPoint
        acAttachmentPointTopLeft = 1
        acAttachmentPointTopCenter = 2
        acAttachmentPointTopRight = 3
        acAttachmentPointMiddleLeft = 4
        acAttachmentPointMiddleCenter = 5
        acAttachmentPointMiddleRight = 6
        acAttachmentPointBottomLeft = 7
        acAttachmentPointBottomCenter = 8
        acAttachmentPointBottomRight = 9
    End Enum
    Public Enum AcColor
        acByBlock = 0
        acRed = 1
        acYellow = 2
        acGreen = 3
        acCyan = 4
        acBlue = 5
        acMagenta = 6
        acWhite = 7
        acByLayer = 256
    End Enum
    Public Enum ACAD_COLOR
        acByBlock = 0
        acRed = 1
        acYellow = 2
        acGreen = 3
        acCyan = 4
        acBlue = 5
        acMagenta = 6
        acWhite = 7
        acByLayer = 256
    End Enum
    Public Enum AcColorMethod
        acColorMethodByLayer = 192
        acColorMethodByBlock = 193
        acColorMethodByRGB = 194
        acColorMethodByACI = 195
    End Enum
    Public Enum AcRegenType
        acActiveViewport = 0
        acAllViewports = 1
    End Enum
    Public Enum AcExtendOption
        acExtendNone = 0
        acExtendThisEntity = 1
        acExtendOtherEntity = 2
        acExtendBoth = 3
    End Enum
    Public Enum AcActiveSpace
        acPaperSpace = 0
        acModelSpace = 1
    End Enum
    Public Enum AcCoordinateSystem
        acWorld = 0
        acUCS = 1
        acDisplayDCS = 2
        acPaperSpaceDCS = 3
        acOCS = 4
    End Enum

End Namespace
