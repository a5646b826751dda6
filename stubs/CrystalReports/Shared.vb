' Stand-in for Crystal Reports (CrystalDecisions.Shared): the export settings and the database
' connection of a report, as far as the program uses them.
Namespace Global.CrystalDecisions.Shared

    Public Enum ExportDestinationType
        DiskFile
    End Enum

    Public Enum ExportFormatType
        PortableDocFormat
    End Enum

    Public Class DiskFileDestinationOptions
        Public Property DiskFileName As String = ""
    End Class

    Public Class ExportOptions
        Public Property DestinationOptions As Object
        Public Property ExportDestinationType As ExportDestinationType
        Public Property ExportFormatType As ExportFormatType
    End Class

    ''' <summary>
    ''' A report's database connection: SetConnection names the .las file the report reads.
    ''' </summary>
    Public Class ConnectionInfo
        Public Property ServerName As String = ""
        Public Property DatabaseName As String = ""
        Public Property IntegratedSecurity As Boolean
        Public Property UserID As String = ""
        Public Property Password As String = ""

        Public Sub SetConnection(server As String, database As String, integratedSecurity As Boolean)
            ServerName = server
            DatabaseName = database
            Me.IntegratedSecurity = integratedSecurity
        End Sub

        Public Sub SetLogon(user As String, password As String)
            UserID = user
            Me.Password = password
        End Sub
    End Class

End Namespace
