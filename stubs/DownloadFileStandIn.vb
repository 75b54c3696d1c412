' STAND-IN for a runtime member: Mono's Visual Basic runtime never builds the progress dialog of
' My.Computer.Network.DownloadFile(..., showUI:=True, ...) and throws NullReferenceException. This extends
' the My namespace: My.Computer.Network returns a Network whose 7-argument DownloadFile hands the download
' on to the runtime's own DownloadFile without the dialog.
Namespace My
    Partial Class MyComputer
        Private ReadOnly networkStandIn As New NetworkStandIn

        Public Shadows ReadOnly Property Network As NetworkStandIn
            Get
                Return networkStandIn
            End Get
        End Property
    End Class

    Friend Class NetworkStandIn
        Inherits Microsoft.VisualBasic.Devices.Network

        Public Overloads Sub DownloadFile(address As String, destinationFileName As String, userName As String, password As String, showUI As Boolean, connectionTimeout As Integer, overwrite As Boolean)
            MyBase.DownloadFile(address, destinationFileName, userName, password, False, connectionTimeout, overwrite)
        End Sub
    End Class
End Namespace
