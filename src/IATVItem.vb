''' <summary>
''' The ItemValue is used 
''' </summary>
<System.Runtime.InteropServices.ComVisible(True)> _
<System.Runtime.InteropServices.Guid("CD3FFBA3-2D5F-4D4F-B7E6-83FD83550E8C"), _
System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsDual)> _
Public Interface IATVItem
    ''' <summary>
    ''' Key is an Integer and Item a String, matching the ItemKey and Item arguments of
    ''' IATVList.Add.
    ''' </summary>
    Property Key() As Integer
    Property Item() As String
End Interface
