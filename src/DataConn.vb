' Holds one shared OLE DB connection to an Access database file; connect opens it and shows a
' confirmation box, and disconnect closes it.
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient

Module DataConn

    Public acsconn As New OleDbConnection
    Public acsda As New OleDbDataAdapter
    Public acsdr As OleDbDataReader


    Public Sub connect()
        acsconn.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=C:\MailServer\HmtlTemp.accdb"
        acsconn.Open()
        If acsconn.State = ConnectionState.Open Then
            MsgBox("connected")
        End If
    End Sub

    Public Sub disconnect()
        acsconn.Close()
    End Sub

End Module
