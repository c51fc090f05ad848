' Stand-in for Excel (Microsoft.Office.Interop.Excel, not rebuilt here): just the members PellaTra calls.
Namespace Microsoft.Office.Interop.Excel
End Namespace
