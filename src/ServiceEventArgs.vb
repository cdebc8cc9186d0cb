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

    Private ReadOnly mApp As IATVApp

    Public Sub New(ByVal App As IATVApp)
        mApp = App
    End Sub

    Public ReadOnly Property App() As IATVApp
        Get
            Return mApp
        End Get
    End Property
End Class

''' <summary>
''' The arguments of IATVService.SendMsg: the message that RaiseSendMsgEvent hands to the handlers.
''' </summary>
Public Class SendMsgEventArgs
    Inherits EventArgs

    Private ReadOnly mMsg As String

    Public Sub New(ByVal Msg As String)
        mMsg = Msg
    End Sub

    Public ReadOnly Property Msg() As String
        Get
            Return mMsg
        End Get
    End Property
End Class

''' <summary>
''' The arguments of IATVService.RunAppCompleted: the name of the application that RunApp ran.
''' </summary>
Public Class RunAppCompletedEventArgs
    Inherits EventArgs

    Private ReadOnly mAppName As String

    Public Sub New(ByVal AppName As String)
        mAppName = AppName
    End Sub

    Public ReadOnly Property AppName() As String
        Get
            Return mAppName
        End Get
    End Property
End Class
