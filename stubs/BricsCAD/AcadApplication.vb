' Stand-in for BricsCAD (a CAD system, not rebuilt here): just the types and members PellaTra calls.
' Documents, layers, blocks and entities live in memory; each change is one line in the file named by
' PELLATRA_CADLOG, interactive input comes from the file named by PELLATRA_PICKS (one answer a line).
Imports System.Runtime.InteropServices
Imports BricscadDb

Namespace BricscadApp

    <ComVisible(True), ProgId("BricscadApp.AcadApplication.20.0")>
    Public Class AcadApplication
    End Class

    Public Interface IAcadDocument
    End Interface

    Public Class AcadDocument
        Implements IAcadDocument
    End Class

    Public Class AcadDocuments
    End Class

    Public Class AcadUtility
    End Class

    Public Class AcadSelectionSets
    End Class

    Public Class AcadSelectionSet
    End Class

End Namespace
