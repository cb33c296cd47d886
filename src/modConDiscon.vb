' Keeps application-wide settings and one shared OLE DB connection that other code reads and sets
' directly. Connect closes any open connection and falls back to Database.mdb in the startup
' folder when the given file is missing. It then reopens the connection through the ACE provider,
' and DisConnect closes it.
Imports System.Data.OleDb
Module modConDiscon

    ''' <summary>
    ''' All callers share this connection, so calling Connect or DisConnect from anywhere affects
    ''' every user of it.
    ''' </summary>
    Public con As New OleDbConnection
    Public cmd As New SqlClient.SqlCommand
    Public UseSerialNo As Boolean = False
    Public ConnectReport As String
    Public PrintViaLaser As Boolean = False
    Public strUName As String
    Public strUType As String
    Public strCompanyName As String
    Public strCompanyID As String
    Public strSQL As String
    Public strYear As String
    Public strFrom As String
    Public strTo As String
    Public strDisplayName As String
    Public strAddress1 As String
    Public strAddress2 As String
    Public blnOrientation As Boolean
    Public strLogin As String
    Public blnBarcode As Boolean ' True-> Barcode showing in grid, False-> Item Code
    Public DefaultLocation As String
    Public PurBarcode As Boolean
    Public blnVesion As Boolean = False
    Public InvPrinter As String
    Public AccYear As String
    Public strPassword As String
    Public bkspc As Boolean
    Public strPhoneNo As String
    Public strVAT As String
    Public SerialnEAN As Boolean = False
    Public strVersion As String
    Public dtProd As New DataTable
    Public UseIMEI As Boolean = False
    Public blnFromNetReg As Boolean = False
    Public strPC As String
    Public strPublicFilter As String
    Public iSaleWin As Integer
    Public SaleFilter As Boolean
    Public blnHide As Boolean = False

    Public Sub Connect(ByVal strpath As String)
        'Connection String for Database Connection
        If con.State = ConnectionState.Open Then
            con.Close()
        End If

        ' An existing path is kept, but a missing one, such as a mistyped file, silently switches
        ' to the default database.
        If System.IO.File.Exists(strpath) Then
        Else
            strpath = System.Windows.Forms.Application.StartupPath & "\Database.mdb"
        End If

        con.ConnectionString = "Provider=Microsoft.ace.oledb.12.0;Data Source=" & strpath & "; jet oledb:database password=YOUR_DB_PASSWORD;Persist Security Info=True"

        ' Exceptions from Open, such as a missing fallback file, reach the caller.
        con.Open()
    End Sub
    Sub DisConnect()
        con.Close()

    End Sub


End Module
