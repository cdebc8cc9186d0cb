Imports System.Runtime.InteropServices

#Region " IATVList "

''' <summary>
''' An IATVList is has the same functionality and methods as a VB6 Collection.
''' </summary>
<ComVisible(True)> _
<Guid("CA2708BD-8E8B-4447-8237-C1846CF76F1C"), _
InterfaceType(ComInterfaceType.InterfaceIsDual)> _
Public Interface IATVList
    Inherits System.Collections.IEnumerable

    ''' <summary>
    ''' Maps a String to an Integer position. The interface inherits IEnumerable, so .NET callers
    ''' can use For Each. Item and Items share one signature and take an Object, so a single COM
    ''' VARIANT can carry either an integer index or a string key. Item is also the Default
    ''' property, so list(key) reaches it.
    ''' </summary>
    Function GetListIndex(ByVal Dat As String) As Integer

    ''' <summary>
    ''' 
    ''' </summary>
    ''' <param name="ReqItem">
    ''' Requested Item 
    ''' </param>
    ''' <returns>The index of the given alternative form</returns>
    Function GetIndexFromItem(ByVal ReqItem As String) As Integer

    ''' <summary>
    ''' Add a new item to the list.
    ''' </summary>
    ''' <param name="Item">The value of the list</param>
    ''' <param name="ItemKey">The key associated with item.</param>
    ''' <param name="sKey">key to be used by the IATVList</param>
    ''' <remarks>If a key is not provided one is created for you and returned so</remarks>
    Function Add(ByRef Item As String, ByRef ItemKey As Integer, Optional ByRef sKey As String = "") As IATVItem

    ''' <summary>
    ''' Return an IATVListValue given an integer Index or a String Key.
    ''' </summary>
    ''' <param name="VntIndexKey">Provides the numeric position of each custom property.</param>
    Default ReadOnly Property Item(ByVal vntIndexKey As Object) As IATVItem
    ''' <summary>
    ''' Return an IATVListValue given an integer Index or a String Key.
    ''' </summary>
    ''' <param name="VntIndexKey">Provides the numeric position of each custom property.</param>
    ReadOnly Property Items(ByVal vntIndexKey As Object) As IATVItem

    ''' <summary>
    ''' Return the number of values in the list.
    ''' </summary>
    ReadOnly Property Count() As Integer

    ''' <summary>
    ''' Remove an object from the list by Index or Key
    ''' </summary>
    ''' <param name="VntIndexKey">int or string key that identifies the object in the list.</param>
    Sub Remove(ByRef vntIndexKey As Object)

End Interface

#End Region
