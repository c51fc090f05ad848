' Stand-in for BricsCAD (a CAD system, not rebuilt here): just the types and members PellaTra calls.
Namespace BricscadApp
End Namespace
