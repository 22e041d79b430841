Imports System

Namespace SFDL.Core
<Serializable>
Public Class PluginDisabledException
    Inherits ApplicationException
    ''' <summary>
    ''' Leaves the message to the ApplicationException default.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub

    ''' <summary>
    ''' Stores the causing exception as InnerException, so the underlying error stays reachable when
    ''' this one is caught.
    ''' </summary>
    Public Sub New(ByVal message As String, ByVal inner As Exception)
        MyBase.New(message, inner)
    End Sub
End Class
End Namespace
