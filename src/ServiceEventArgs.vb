''' <summary>
''' The arguments of IATVService.Init. Nothing gives them a value.
''' </summary>
Public Class InitEventArgs
    Inherits EventArgs
End Class

''' <summary>
''' The arguments of IATVService.SendApp: the application that is sent.
''' </summary>
Public Class SendAppEventArgs
    Inherits EventArgs

    Public Sub New(ByVal App As IATVApp)
        Me.App = App
    End Sub

    Public ReadOnly Property App() As IATVApp
End Class

''' <summary>
''' The arguments of IATVService.SendMsg: the message that RaiseSendMsgEvent hands to the handlers.
''' </summary>
Public Class SendMsgEventArgs
    Inherits EventArgs

    Public Sub New(ByVal Msg As String)
        Me.Msg = Msg
    End Sub

    Public ReadOnly Property Msg() As String
End Class

''' <summary>
''' The arguments of IATVService.RunAppCompleted: the name of the application that RunApp ran.
''' </summary>
Public Class RunAppCompletedEventArgs
    Inherits EventArgs

    Public Sub New(ByVal AppName As String)
        Me.AppName = AppName
    End Sub

    Public ReadOnly Property AppName() As String
End Class
