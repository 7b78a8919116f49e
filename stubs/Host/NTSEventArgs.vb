' Stand-in for the host framework's entity event arguments and delegate (NTSEventArgs,
' NTSRemoteEventHandler): what an entity hands to the form that raised it.
Namespace SytaVan
    Public Class NTSEventArgs
        Inherits EventArgs
        ''' <summary>Event tag, e.g. "NUOVONUOS:".</summary>
        Public Property TipoEvento As String = ""
        Public Property Message As String = ""

        Public Sub New(ByVal strTipoEvento As String, ByVal strMessage As String)
            TipoEvento = strTipoEvento
            Message = strMessage
        End Sub
    End Class

    Public Delegate Sub NTSRemoteEventHandler(ByVal sender As Object, ByRef e As NTSEventArgs)
End Namespace
