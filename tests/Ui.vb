Imports System.Diagnostics
Imports System.IO
Imports System.Threading

' What the tests share: the program's own forms, modal dialogs answered as a user would, the pages
' the PDF printer writes.
Public Module Ui

    ''' <summary>Answers given, in turn, to the modal dialogs that open; once empty, OK.</summary>
    Public Answers As New Queue(Of DialogResult)
    ''' <summary>Caption and text of each dialog answered, in order.</summary>
    Public Dialogs As New List(Of String)
    Private WithEvents Watch As Windows.Forms.Timer

    Public Function Main() As Form1
        If Watch Is Nothing Then
            Watch = New Windows.Forms.Timer With {.Interval = 150, .Enabled = True}
        End If
        Dim f = CHEQUE_EXPRESS.My.MyProject.Forms.Form1
        If Not f.Visible Then f.Show()
        Pump(300)
        Return f
    End Function

    Private Seen As Form, Ticks As Integer

    Private Sub Watch_Tick(sender As Object, e As EventArgs) Handles Watch.Tick
        For Each f In Application.OpenForms.Cast(Of Form).Reverse() ' the last opened first: a message over a window
            If f.Modal AndAlso f.Visible Then
                ' Left open a moment, as a user would, so that it draws (a preview renders its pages).
                If f IsNot Seen Then Seen = f : Ticks = 0
                Ticks += 1
                If Ticks = 2 Then f.Refresh()
                If Ticks < 10 Then Exit For
                Dim field = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Dialogs.Add(f.Text & ": " & If(field Is Nothing, "", CStr(field.GetValue(f))))
                ' A preview window is closed as a user closes it (its Closing lets go of its pages).
                If TypeOf f Is PrintPreviewDialog Then f.Close() Else f.DialogResult = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.OK)
                Seen = Nothing ' the same dialog opened again is left open again
                Exit For
            End If
        Next
    End Sub

    ''' <summary>Answers the window's file dialog with this name, as a user types it and clicks Open.</summary>
    Public Sub Choisir(d As FileDialog, nom As String)
        Dim f = CType(GetType(CommonDialog).GetField("form", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(d), Form)
        AddHandler f.VisibleChanged, Sub()
                                         If f.Visible Then f.ActiveControl.Text = nom : CType(f.AcceptButton, Button).PerformClick()
                                     End Sub
    End Sub

    ''' <summary>Lets the program run its events for ms milliseconds.</summary>
    Public Sub Pump(ms As Integer)
        Dim sw = Stopwatch.StartNew()
        Do
            Application.DoEvents()
            Thread.Sleep(20)
        Loop While sw.ElapsedMilliseconds < ms
    End Sub

    ''' <summary>Runs act, then waits for the PDF printer's next pages and returns their text.</summary>
    Public Function Printed(act As Action) As String
        ' One printing test at a time on this machine, so that the next new PDF is this one's.
        Dim fd = Mono.Unix.Native.Syscall.open("/tmp/cheque-tests-print.lock", Mono.Unix.Native.OpenFlags.O_CREAT Or Mono.Unix.Native.OpenFlags.O_RDWR, Mono.Unix.Native.FilePermissions.DEFFILEMODE)
        Dim lk As New Mono.Unix.Native.Flock With {.l_type = Mono.Unix.Native.LockType.F_WRLCK}
        Mono.Unix.Native.Syscall.fcntl(fd, Mono.Unix.Native.FcntlCommand.F_SETLKW, lk)
        Try
            Return PrintedAlone(act)
        Finally
            Mono.Unix.Native.Syscall.close(fd)
        End Try
    End Function

    Private Function PrintedAlone(act As Action) As String
        Dim dir = Path.Combine(New Mono.Unix.UnixUserInfo(Mono.Unix.Native.Syscall.getuid()).HomeDirectory, "PDF")
        Dim before = If(Directory.Exists(dir), Directory.GetFiles(dir, "*.pdf"), {})
        act()
        For i = 1 To 300
            Pump(100)
            If Directory.Exists(dir) AndAlso Directory.GetFiles(dir, "*.pdf").Except(before).Any() Then
                Pump(1500)
                Return String.Join(vbFormFeed, Directory.GetFiles(dir, "*.pdf").Except(before).Select(Function(pdf) PdfText(pdf)))
            End If
        Next
        Throw New TimeoutException("nothing printed")
    End Function

    Private Function PdfText(pdf As String) As String
        Dim p = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim text = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return text
    End Function

End Module
