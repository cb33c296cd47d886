' Chat form whose exit button closes it and turns mdiMain's help label white; the send and load
' handlers are empty.
Imports System.Data.SqlClient
Imports System.Runtime.Serialization.Formatters.Binary
Public Class frmChat
   
    Dim lastR As Int32 = 0
    Dim blnConnect As Boolean = False
    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click

    End Sub
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()

        ' Me.Close does not end this handler, so this line still runs.
        mdiMain.lblHelp.ForeColor = Color.White
    End Sub
    Private Sub frmChat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub
End Class
