''' <summary>
''' The contract that COM and .NET callers bind to: identities, default members, what is hidden
''' from COM, and that the service and engine are typed by this library's own interfaces.
''' </summary>
Public Class ContractTests

    ''' <summary>
    ''' Each interface must keep this exact IID and stay dual and ComVisible, because COM clients
    ''' that were built against these identities bind by them. A different Guid attribute fails
    ''' here.
    ''' </summary>
    <Theory>
    <InlineData(GetType(IATVItem), "CD3FFBA3-2D5F-4D4F-B7E6-83FD83550E8C")>
    <InlineData(GetType(IATVList), "CA2708BD-8E8B-4447-8237-C1846CF76F1C")>
    <InlineData(GetType(IATVObjectVB), "1E4090EE-F8A5-45B4-BFC4-42FAB2100C97")>
    <InlineData(GetType(IATVObjectsVB), "2BCFAF73-DB43-4267-8AD8-41C6D2998485")>
    <InlineData(GetType(IATVArray), "EC0847D8-206B-4395-A487-55CAE6FEA139")>
    <InlineData(GetType(IATVArrays), "4142AC49-6247-4FCC-81AF-FC9434BA5620")>
    <InlineData(GetType(IATVScalar), "10414303-C8D9-4C2F-B072-87DCD3AFC02E")>
    <InlineData(GetType(IATVScalars), "6E68AE72-0A16-4322-89CE-9FD180ACF4A0")>
    <InlineData(GetType(IATVService), "7E132917-AA39-4851-8435-24FC3219EFC0")>
    <InlineData(GetType(IATVUOMCls), "1DDD6ABA-4932-4E1A-A3AB-012C1E9DA336")>
    Public Sub InterfaceKeepsItsComIdentity(ByVal contract As Type, ByVal iid As String)
        Assert.Equal(New Guid(iid), contract.GUID)
        Assert.True(contract.GetCustomAttribute(Of ComVisibleAttribute)().Value)
        Assert.Equal(ComInterfaceType.InterfaceIsDual, contract.GetCustomAttribute(Of InterfaceTypeAttribute)().Value)
    End Sub

    ''' <summary>
    ''' A VB Default property emits DefaultMemberAttribute. The test checks that the attribute names
    ''' the expected member and that a property of that name exists. Value interfaces default to
    ''' Param, and collections default to Item.
    ''' </summary>
    <Theory>
    <InlineData(GetType(IATVScalar), "Param")>
    <InlineData(GetType(IATVArray), "Param")>
    <InlineData(GetType(IATVObjectVB), "Param")>
    <InlineData(GetType(IATVList), "Item")>
    <InlineData(GetType(IATVObjectsVB), "Item")>
    <InlineData(GetType(IATVScalars), "Item")>
    <InlineData(GetType(IATVArrays), "Item")>
    <InlineData(GetType(IclsPrintNodes), "Item")>
    Public Sub LateBoundCallersReachTheDefaultMember(ByVal contract As Type, ByVal member As String)
        Assert.Equal(member, contract.GetCustomAttribute(Of DefaultMemberAttribute)().MemberName)
        Assert.NotNull(contract.GetProperty(member))
    End Sub

    <Fact>
    Public Sub GetValueByCommentIsHiddenFromCom()
        ' The ComVisible(False) attribute must be present on GetValueByComment. If it is missing,
        ' GetCustomAttribute returns Nothing, reading .Value throws, and the test fails. The
        ' interface name is passed as the failure message.
        For Each contract In {GetType(IATVScalar), GetType(IATVArray)}
            Dim member = contract.GetMethod("GetValueByComment")
            Assert.False(member.GetCustomAttribute(Of ComVisibleAttribute)().Value, contract.Name)
        Next
    End Sub

    <Fact>
    Public Sub ServiceAndEngineAreTypedByTheLibrarysInterfaces()
        Dim service = GetType(IATVService)
        ' Checks exact types, so returning Object or another type here fails the test.
        Assert.Equal(GetType(IATVList), service.GetMethod("CreateDynaList").ReturnType)
        Assert.Equal(GetType(IATVApp), service.GetMethod("LoadNewApp").ReturnType)
        ' The order matters: CheckData's first parameter must be IATVScalars and its second
        ' IATVArrays.
        Dim checkData = GetType(IEDREngine).GetMethod("CheckData").GetParameters()
        Assert.Equal(GetType(IATVScalars), checkData(0).ParameterType)
        Assert.Equal(GetType(IATVArrays), checkData(1).ParameterType)
    End Sub

End Class
