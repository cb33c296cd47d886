' What the tests share: a fresh copy of the program's database in the program folder, and answers to the
' program's message and input boxes, whose texts are kept.
Imports System.Reflection

Module Support
    Public Messages As New List(Of String)
    Private InputAnswer As String
    Private WithEvents Closer As New Timer With {.Interval = 50}

    ''' <summary>Makes Database.mdb anew from Database.sql beside the program and connects to it.</summary>
    Sub FreshDatabase()
        con.Close()
        Dim db As String = IO.Path.Combine(Application.StartupPath, "Database.mdb")
        IO.File.Delete(db)
        Dim start As New ProcessStartInfo("sqlite3", """" & db & """") With {.UseShellExecute = False, .RedirectStandardInput = True}
        Using p As Process = Process.Start(start)
            p.StandardInput.Write(IO.File.ReadAllText(IO.Path.Combine(Application.StartupPath, "Database.sql")))
            p.StandardInput.Close()
            p.WaitForExit()
        End Using
        Connect(db)
    End Sub

    ''' <summary>Runs the action; each message box it shows is kept in Messages and answered with its first
    ''' button (OK, Yes), and each input box with the given text.</summary>
    Sub Answered(ByVal action As Action, Optional ByVal input As String = "")
        Messages.Clear()
        InputAnswer = input
        Closer.Start()
        Try
            action()
            Application.DoEvents()
        Finally
            Closer.Stop()
        End Try
    End Sub

    Private Sub Closer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Closer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            If Not f.Modal Then Continue For
            Dim text As FieldInfo = f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            If text IsNot Nothing Then
                Messages.Add(text.GetValue(f))
                CType(f.GetType.GetField("buttons", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), Button())(0).PerformClick()
            Else
                Messages.Add(f.Text)
                For Each box As TextBox In f.Controls.OfType(Of TextBox)()
                    box.Text = InputAnswer
                Next
                f.AcceptButton.PerformClick()
            End If
        Next
    End Sub
End Module
