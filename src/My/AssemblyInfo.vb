Imports System.Runtime.CompilerServices

<Assembly: InternalsVisibleTo("PellaTra.Tests")>
