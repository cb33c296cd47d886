' What the tests share: a fresh copy of the program's database in the program folder, and answers to the
' program's message and input boxes, whose texts are kept.
Imports System.Reflection
Imports MailKit.Net.Pop3

Module Support
    Public Messages As New List(Of String)
    Private InputAnswer As String
    Private ReadOnly mail As Global.sRetailor.My.MySettings = Global.sRetailor.My.MySettings.Default
    Private WithEvents Closer As New Timer With {.Interval = 50}

    ''' <summary>Closes the forms left open and makes Database.mdb anew from Database.sql beside the program and connects to it; the update
    ''' notice that the main window reads is a file there, announcing no new version.</summary>
    Sub FreshDatabase()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            If TypeOf f Is mdiMain Then CloseMain(f) Else f.Dispose()
        Next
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
        Dim notice As String = IO.Path.Combine(Application.StartupPath, "um1.txt")
        IO.File.WriteAllText(notice, "sRetailor|" & Application.ProductVersion & "||||")
        Global.sRetailor.My.MySettings.Default("UpdateUrl") = New Uri(notice).AbsoluteUri
    End Sub

    ''' <summary>The stock of the product of that category.</summary>
    Function Stock(ByVal category As String) As Double
        Return Val(GetColumnData("Quantity", "ProductMaster", "Category='" & category & "'"))
    End Function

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

    ''' <summary>Logs the seeded user in through frmLogin, giving the opening balance, and returns the main window.</summary>
    Function LogIn() As mdiMain
        Dim frm As New frmLogin
        frm.Show()
        frm.UsernameTextBox.Text = "admin"
        frm.PasswordTextBox.Text = "admin"
        Answered(Sub() frm.OK.PerformClick(), "500")
        Return Application.OpenForms.OfType(Of mdiMain).Single
    End Function

    ''' <summary>Points the program's mail settings at this machine's loopback servers that .ci/services.sh starts (SMTP on
    ''' port 25, POP3 on 110, no TLS).</summary>
    Sub LoopbackMail()
        mail("SmtpHost") = "127.0.0.1"
        mail("SmtpPort") = 25
        mail("SmtpSsl") = False
        mail("PopHost") = "127.0.0.1"
        mail("PopPort") = 110
        mail("PopSsl") = False
    End Sub

    ''' <summary>The messages in the user's POP3 mailbox, waiting up to 10 seconds for the first to arrive.</summary>
    Function Mailbox(ByVal user As String) As List(Of MimeKit.MimeMessage)
        Using pop As New Pop3Client()
            For wait As Integer = 1 To 50
                pop.Connect(mail.PopHost, mail.PopPort, mail.PopSsl)
                pop.Authenticate(user, "any")
                If pop.Count > 0 Then Return pop.GetMessages(0, pop.Count).ToList
                pop.Disconnect(True)
                Threading.Thread.Sleep(200)
            Next
        End Using
        Return New List(Of MimeKit.MimeMessage)
    End Function

    ''' <summary>Closes the main window, with its closing jobs (as the user closes it) or without; its dashboard worker,
    ''' which queues itself again each time it ends, is unhooked first and let finish.</summary>
    Sub CloseMain(ByVal main As mdiMain, Optional ByVal closingJobs As Boolean = False)
        Dim worker As ComponentModel.BackgroundWorker = main.bwDB
        main.bwDB = Nothing
        While worker.IsBusy
            Application.DoEvents()
        End While
        If closingJobs Then Answered(Sub() main.Close()) Else main.Dispose()
    End Sub

    ''' <summary>Raises a control's event (Click, GotFocus...) as the user's action does.</summary>
    Sub Fire(ByVal target As Control, ByVal eventName As String)
        GetType(Control).GetMethod("On" & eventName, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {EventArgs.Empty})
    End Sub

    ''' <summary>Calls a form's own handler by its name, as the event that it handles does.</summary>
    Sub Handle(ByVal form As Form, ByVal name As String, Optional ByVal e As EventArgs = Nothing)
        form.GetType.GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, {form, If(e, EventArgs.Empty)})
    End Sub

    ''' <summary>Types the characters into the box as the keyboard does, each through the box's key handlers.</summary>
    Sub TypeKeys(ByVal box As TextBox, ByVal keys As String)
        Dim wndProc As MethodInfo = GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance)
        For Each c As Char In keys
            wndProc.Invoke(box, {Message.Create(box.Handle, &H102, New IntPtr(AscW(c)), IntPtr.Zero)})
        Next
    End Sub

    Sub Click(ByVal target As Control)
        Fire(target, "Click")
    End Sub

    ''' <summary>Clicks the main window's menu label and returns the window it opens in the main window.</summary>
    Function Opened(Of T As Form)(ByVal menu As Label) As T
        Click(menu)
        Return menu.FindForm.MdiChildren.OfType(Of T).Single
    End Function

    ''' <summary>Runs a print action with its dialogs answered and returns the text of the PDF that the queue
    ''' writes for it, found by a mark it holds; "" when none comes within 20 seconds.</summary>
    Function Printed(ByVal print As Action, ByVal mark As String) As String
        Dim started As Date = Date.Now.AddSeconds(-1)
        Answered(print)
        Dim waited As Stopwatch = Stopwatch.StartNew
        While waited.ElapsedMilliseconds < 20000
            Threading.Thread.Sleep(200)
            For Each pdf As IO.FileInfo In New IO.DirectoryInfo(IO.Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")).GetFiles("*.pdf").Where(Function(x) x.LastWriteTime > started)
                Dim text As String = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & pdf.FullName & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True}).StandardOutput.ReadToEnd
                If text.Contains(mark) Then Return text
            Next
        End While
        Return ""
    End Function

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
