Imports System.Runtime.InteropServices

#Region " IATVApp "
''' <summary>
''' An application of the suite, as IATVService, IATVScalar, IATVArray and IATVObjectVB hold and
''' pass it. No line of this library calls a member of it: its callers hand their applications in.
''' </summary>
<ComVisible(True)> _
<Guid("B810562F-1934-47BC-BEDF-B7E3731C4D2F"), _
InterfaceType(ComInterfaceType.InterfaceIsDual)> _
Public Interface IATVApp
End Interface
#End Region
