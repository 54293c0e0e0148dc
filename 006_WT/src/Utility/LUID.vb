' A sequential, unpadded pair of 32-bit halves that forms a LUID for native calls.
Imports System.Runtime.InteropServices

Namespace Utility
<StructLayout(LayoutKind.Sequential, Pack:=1)> _
Friend Structure LUID
	Public LowPart As Integer
	Public HighPart As Integer
End Structure
End Namespace
