' Sets up the form's controls on construction and, on disposal, frees its designer components
' before the base form; it also holds a split list of L1_ field names, a two-character string and
' two header lines.
Partial Public Class ProjektVerwaltung
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.

    Private LI As Array = "L1_DateiNamen|L1_CadBezeichnung1|L1_CadBezeichnung2|L1_CadZeichnungsNamen|L1_CadErstellerNamen|L1_CadErstellDatum|L1_CadWaermebehandlung|L1_CadOberflaeche|L1_CadMassstab|L1_CadWerkstoff|L1_CadGewicht|L1_Bemerkung".ToString().Split("|"c)
    Private TZ As String = "||"
    Private DateienKopf() As String = {"Do not change it!",
                                      "Beispiel Software"}

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Only explicit disposal frees components, which may be Nothing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally still lets the base form dispose if components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
