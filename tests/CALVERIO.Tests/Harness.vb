Imports System.IO
Imports System.Reflection
Imports System.Threading

' What the tests share: the DC590 on /dev/ttyUSB590 (the stand-in board, or a recorder that keeps
' the command lines it gets and answers as a test says), the closing of modal dialogs, and the
' main window built as the program builds it (My.Forms.Form51).
Friend Module Harness
    Friend ReadOnly Root As String = Path.GetFullPath(Path.Combine(Path.GetDirectoryName(GetType(Harness).Assembly.Location), "../../../../.."))
    Friend Const Link As String = "/dev/ttyUSB590"
    Friend Const Flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    ' Runs act while a timer answers every modal dialog with OK; returns each message or caption.
    Friend Function Closing(act As Action) As List(Of String)
        Dim seen As New List(Of String)
        Using t As New Windows.Forms.Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToArray()
                                       Dim m As FieldInfo = f.GetType().GetField("msgbox_text", Flags)
                                       seen.Add(If(m Is Nothing, f.Text, CStr(m.GetValue(f))))
                                       If TypeOf f.AcceptButton Is Button Then CType(f.AcceptButton, Button).PerformClick() Else f.DialogResult = DialogResult.OK
                                   Next
                               End Sub
            t.Start()
            act()
        End Using
        Return seen
    End Function

    ' Raises a control's event through its protected On... method, as a user's action does.
    Friend Sub Raise(c As Object, name As String, e As EventArgs)
        c.GetType().GetMethod(name, Flags, Nothing, {e.GetType()}, Nothing).Invoke(c, {e})
    End Sub

    ' Types text into a box and presses a key (Enter commits, Up and Down step); returns the messages.
    Friend Function Type(box As Control, text As String, Optional key As Keys = Keys.Enter) As List(Of String)
        If text IsNot Nothing Then box.Text = text
        Return Closing(Sub() Raise(box, "OnKeyDown", New KeyEventArgs(key)))
    End Function

    ' A second view of the board, through its own CALVERIO, to read and write registers behind the window.
    Private probeC As CALVERIO
    Friend Function Probe() As CALVERIO
        If probeC Is Nothing Then probeC = New CALVERIO
        Return probeC
    End Function

    Friend Function BoardReg(reg As Byte) As Byte
        Dim c As CALVERIO = Probe()
        Assert.Equal(0, c.readRegs(reg, reg, False, False))
        Return c.regs(reg)
    End Function

    Friend Sub SetBoardReg(reg As Byte, value As Byte)
        Dim c As CALVERIO = Probe()
        c.regs(reg) = value
        Assert.Equal(0, c.writeRegs(reg, reg, False, False))
    End Sub
End Module

' socat puts a DC590 on /dev/ttyUSB590: the stand-in board (DC590_ID = id when given), or with
' record, a recorder: it answers the identity and EEPROM commands like the stand-in, keeps every
' other command line in Lines and answers it with Answer (no answer when that gives Nothing).
Friend Class Board
    Implements IDisposable
    Private ReadOnly socat As Process
    Friend ReadOnly Lines As New List(Of String)
    Friend Answer As Func(Of String, String) = Function(l) ""

    Sub New(Optional id As String = Nothing, Optional record As Boolean = False)
        Const Dev As String = "/tmp/calverio-test-dev"
        Dim other As String = If(record, "pty,raw,echo=0,link=" & Dev,
                                 "EXEC:""mono " & Root & "/stubs/dc590/bin/Debug/net48/dc590.exe""")
        Dim si As New ProcessStartInfo("socat", "pty,raw,echo=0,link=" & Link & " " & other) With {.UseShellExecute = False}
        If id IsNot Nothing Then si.EnvironmentVariables("DC590_ID") = id
        socat = Process.Start(si)
        For i = 1 To 100
            If File.Exists(Link) AndAlso (Not record OrElse File.Exists(Dev)) Then Exit For
            Thread.Sleep(50)
        Next
        If record Then
            ' Reading and writing go through two streams: Mono's FileStream writes back what is
            ' left in its read buffer when one stream does both on a terminal.
            Dim inp As New FileStream(Dev, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 1)
            Dim out As New FileStream(Dev, FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 1)
            Call New Thread(Sub() Serve(inp, out)) With {.IsBackground = True}.Start()
        Else
            Thread.Sleep(700) ' the stand-in's start under Mono, before the first identity query
        End If
    End Sub

    Private Sub Serve(inp As FileStream, out As FileStream)
        Dim line As String = "", c As Integer
        Try
            Do
                c = inp.ReadByte()
                If c < 0 Then Exit Do
                If c <> 13 Then line &= ChrW(c) : Continue Do
                Dim a As String = If(line = "i", "DC590,REC", If(line = "e", "CALVERIO", Nothing))
                If a Is Nothing Then SyncLock Lines : Lines.Add(line) : End SyncLock : a = Answer(line)
                line = ""
                If a IsNot Nothing Then out.Write(Text.Encoding.ASCII.GetBytes(a & vbLf), 0, a.Length + 1) : out.Flush()
            Loop
        Catch ex As IOException
        End Try
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Process.Start("kill", socat.Id.ToString()).WaitForExit()
        socat.WaitForExit(5000)
    End Sub
End Class

' The main window as the program starts it, shown, with the messages its start gave; with the
' stand-in board attached when board is True (kept on for the window's life).
Public MustInherit Class Window
    Implements IDisposable
    Friend Form As Form51
    Friend Start As List(Of String), Status As String
    Private ReadOnly dc590 As Board

    Protected Sub New(board As Boolean)
        If board Then dc590 = New Board()
        Start = Closing(Sub() Form = Global.CALVERIO.My.MyProject.Forms.Form51)
        Status = Form.ToolStripStatusText.Text
        Form.Show()
        Form.Location = New Drawing.Point(0, 0) ' on the screen whole, where printing takes its picture
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
        If dc590 IsNot Nothing Then dc590.Dispose()
    End Sub
End Class

Public Class BoardWindow
    Inherits Window
    Sub New()
        MyBase.New(True)
    End Sub
End Class

Public Class PlainWindow
    Inherits Window
    Sub New()
        MyBase.New(False)
    End Sub
End Class
