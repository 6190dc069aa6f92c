Imports System.IO
Imports System.Windows.Forms.DataVisualization.Charting

' Jobs 16 to 21: every menu item, run from the menu with its dialogs answered, on a window with
' the stand-in board.
Public Class MenuTests
    Implements IClassFixture(Of BoardWindow)
    ''' <summary>
    ''' The window comes from the BoardWindow class fixture, so all tests in this class share it.
    ''' Settings, menu checks and comm state left by one test carry into the next.
    ''' </summary>
    Private ReadOnly f As Form51
    ''' <summary>
    ''' Every file a dialog is answered with lives in this folder; tests pass bare names like
    ''' "a.set" and Menu joins them to it.
    ''' </summary>
    Private ReadOnly tmp As String = Path.Combine(Path.GetTempPath(), "calverio-tests")

    Sub New(w As BoardWindow)
        f = w.Form
        ' CreateDirectory does nothing when the folder already exists, so each test instance can
        ' call it again.
        Directory.CreateDirectory(tmp)
    End Sub

    ' Runs a menu item whose file dialog is answered with name; returns the messages.
    Private Function Menu(item As ToolStripMenuItem, Optional dialog As FileDialog = Nothing, Optional name As String = "") As List(Of String)
        ' A dialog's FileName is preset only when one is passed; items with no file dialog go
        ' straight to the click.
        If dialog IsNot Nothing Then
            name = Path.Combine(tmp, name)
            ' A save target is deleted first so that a later read sees only what this click wrote,
            ' not a file left from an earlier run.
            If TypeOf dialog Is SaveFileDialog Then File.Delete(name)
            dialog.FileName = name
        End If
        ' The click runs inside Closing, and its list of messages is what the tests count or
        ' compare.
        Return Closing(Sub() item.PerformClick())
    End Function

    <Fact>
    Public Sub Job16_SavedSettingsLoadBackFromMenuAndCommandLine()
        ' Both values are typed, saved, then overwritten with 50 and 9, so the asserts pass only
        ' if the load brings back 123.45 and 7.
        Type(f.FrefDsgnBox, "123.45")
        Type(f.RTextBox, "7")
        Menu(f.SaveSettingsToolStripMenuItem, f.SaveFileDialog1, "a.set")
        Type(f.FrefDsgnBox, "50")
        Type(f.RTextBox, "9")
        Menu(f.LoadSettingsToolStripMenuItem, f.OpenFileDialog1, "a.set")
        ' R is checked in the cache and on the board, where it sits above the low two bits of
        ' register 5. For example, 7 is stored as 0x1C, and 0x1C >> 2 gives 7.
        Assert.Equal({123.45D, 7D, 7D}, {f.settings.FrefMHz, f.Regs6951.RD, BoardReg(5) >> 2})
        Type(f.FrefDsgnBox, "50")
        ' This loads the same file by calling the FileOk handler with only its third argument, the
        ' path, and no menu. FrefMHz returning from 50 to 123.45 shows that this path reads the
        ' file too.
        Closing(Sub() f.OpenFileDialog1_FileOk(, , Path.Combine(tmp, "a.set")))
        Assert.Equal(123.45D, f.settings.FrefMHz)
    End Sub

    <Fact>
    Public Sub Job17_ImportAndExportNoiseAndRegisters()
        ' The file has a comment line and uses comma, space and tab separators. Import must skip
        ' the comment and read the points 1000/-100, 10000/-120 and 100000/-140.
        File.WriteAllText(Path.Combine(tmp, "ref.txt"), "# reference" & vbLf & "1000, -100" & vbLf & "10000 -120" & vbLf & "100000" & vbTab & "-140" & vbLf)
        Menu(f.ImportRefNoiseToolStripMenuItem, f.OpenFileDialog2, "ref.txt")
        With f.settings
            Assert.True(.RefNoiseImported And .UseRefNoise)
            Assert.Equal({1000.0, 10000, 100000, -100, -120, -140}, .RefNoise.xVals.Take(3).Concat(.RefNoise.yVals(0).Take(3)))
        End With
        Menu(f.ExportRefNoiseToolStripMenuItem, f.SaveFileDialog2, "ref-out.txt")
        ' With the # header lines dropped, the row count must equal GraphPoints, not the three
        ' imported points.
        Dim rows = File.ReadAllLines(Path.Combine(tmp, "ref-out.txt")).Where(Function(l) Not l.StartsWith("#")).ToArray()
        Assert.Equal(f.settings.GraphPoints, rows.Length)
        Menu(f.ExportTotalNoiseToolStripMenuItem, f.SaveFileDialog2, "total.txt")
        ' The last # line is taken as the column header.
        Dim head = File.ReadAllLines(Path.Combine(tmp, "total.txt")).Last(Function(l) l.StartsWith("#"))
        Assert.Contains("OUT0(dBc)", head)
        Menu(f.ExportRegsMenuItem, f.SaveFileDialog3, "regs.txt")
        Dim text = File.ReadAllText(Path.Combine(tmp, "regs.txt"))
        ' Registers 0 to 19 from the cache, each as 0x plus two lowercase hex digits, joined by ",
        ' "; for example, 31 becomes 0x1f.
        Assert.Contains(String.Join(", ", Enumerable.Range(0, 20).Select(Function(r) String.Format("0x{0:x2}", f.Regs6951.regs(r)))), text)
    End Sub

    <Fact>
    Public Sub Job18_PrintOptionsPreviewAndPrint()
        ' The margin is changed before Page Setup opens; the next assert shows the menu copied the
        ' document's margins into PrintForm1's printer settings.
        f.PrintDocument1.DefaultPageSettings.Margins.Left = 77
        Assert.Equal({"Page Setup"}, Menu(f.PrintOptionsMenuItem))
        Assert.Equal(f.PrintDocument1.DefaultPageSettings.Margins, f.PrintForm1.PrinterSettings.DefaultPageSettings.Margins)
        ' Preview must give exactly one message; its text is not checked.
        Assert.Single(Menu(f.PrintPreviewToolStripMenuItem))
        Assert.Equal(Drawing.Printing.PrintAction.PrintToPreview, f.PrintForm1.PrintAction)
        Assert.Same(f, f.PrintForm1.Form)
        Assert.Equal({"Print"}, Menu(f.PrintFormToolStripMenuItem))
        Assert.Equal(Drawing.Printing.PrintAction.PrintToPrinter, f.PrintForm1.PrintAction)
    End Sub

    <Fact>
    Public Sub Job19_CopySystemAndLoopAndThePlots()
        Type(f.RTextBox, "6")
        Menu(f.CopySysToLoopMenuItem)
        Assert.Equal(6UI, f.settings.R)
        Type(f.NDsgnBox, "100")
        ' N is read back from settings instead of assumed to be 100.
        Dim n As Short = CShort(f.settings.N)
        Menu(f.CopyLoopToSysMenuItem)
        Assert.Equal(n, f.Regs6951.ND)
        ' The board splits N: its high bits go in the low two bits of register 5 and its low byte
        ' in register 6. For example, 100 gives 0 and 0x64.
        Assert.Equal({CByte(n >> 8), CByte(n And &HFF)}, {BoardReg(5) And 3, BoardReg(6)})
        For Each item In {f.CopyPlotMenuItem, f.CopyTimePlotMenuItem}
            ' The clipboard is cleared first, so any image found afterwards comes from this click.
            Clipboard.Clear()
            Menu(item)
            Assert.True(Clipboard.ContainsImage())
        Next
    End Sub

    <Fact>
    Public Sub Job20_CommunicationPartDc590AndOptions()
        Menu(f.DisableToolStripMenuItem)
        Assert.Equal({False, True}, {f.Regs6951.EnComm, f.DisableToolStripMenuItem.Checked})
        Assert.Equal(" Comm Disabled ", f.ToolStripCommLabel.Text)
        Menu(f.ToolStripPart511)
        ' With comm disabled, choosing the other part changes both the settings and the cache's
        ' EEpartIndex. After comm is enabled, the same choice leaves PartIndex at 0.
        Assert.Equal({1, 1}, {CInt(f.settings.PartIndex), f.Regs6951.EEpartIndex})
        Menu(f.ToolStripPart51)
        Assert.Equal(0, CInt(f.settings.PartIndex))
        Menu(f.EnableToolStripMenuItem)
        Assert.True(f.Regs6951.EnComm)
        Menu(f.ToolStripPart511)
        Assert.Equal(0, CInt(f.settings.PartIndex))
        ' Opening and closing the drop-down fills the DC590 entries; the found board is listed
        ' first and checked.
        f.ToolStrip590DropDown.ShowDropDown()
        f.ToolStrip590DropDown.HideDropDown()
        Assert.Equal({" 1) CALVERIO (STANDIN1)", "True"}, {f.DC590MenuItem0.Text, CStr(f.DC590MenuItem0.Checked)})
        Menu(f.DC590MenuItem1)
        ' VB's True converts to -1, so negating CInt of each Checked turns it into a 0/1 flag.
        Assert.Equal({1, 0, 1}, {CInt(f.Regs6951.addr590), -CInt(f.DC590MenuItem0.Checked), -CInt(f.DC590MenuItem1.Checked)})
        Menu(f.DC590MenuItem0)
        Assert.Equal(0, CInt(f.Regs6951.addr590))
        For Each item In {f.RecommendBWToolStripMenuItem, f.EnableAlertsToolStripMenuItem}
            ' Each item is clicked once and must flip both its check and its settings field. Items
            ' that started ticked are clicked again to tick them back.
            Dim was As Boolean = item.Checked
            Menu(item)
            Assert.Equal({Not was, Not was}, {item.Checked, If(item Is f.EnableAlertsToolStripMenuItem, f.settings.EnAlerts, f.settings.RecBW)})
            If was Then Menu(item)
        Next
    End Sub

    <Fact>
    Public Sub Job21_HelpMenu()
        Menu(f.AboutToolStripMenuItem)
        ' The box describes the entry assembly: CALVERIO.exe when the program runs, the runner here.
        Dim app As New ApplicationServices.AssemblyInfo(Reflection.Assembly.GetEntryAssembly())
        Dim own As New ApplicationServices.AssemblyInfo(GetType(Form51).Assembly)
        ' The test assembly's own title and version are checked separately, because the box shows
        ' the runner's.
        Assert.Equal({"CALVERIO", "1.0.0.0"}, {own.Title, own.Version.ToString()})
        With Global.CALVERIO.My.MyProject.Forms.AboutBox1
            Assert.Equal({True, "About " & app.Title, "Version " & app.Version.ToString()}, {.Visible, .Text, .LabelVersion.Text})
            .Close()
        End With
        ' With the help viewer variable pointing at a path that does not exist, the help item ends
        ' in exactly one message, which must name LanvaLor.chm.
        Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", "/nonexistent/viewer")
        Assert.Contains("LanvaLor.chm", Menu(f.HelpMenuItem).Single())
        Menu(f.TroubleshootMenuItem)
        ' The troubleshoot dialog is found among the open forms and closed, so it does not stay
        ' open for later tests.
        Dim t = Application.OpenForms.OfType(Of TroubleshootDialog).Single()
        t.Close()
        Assert.StartsWith("dc2248.pdf not found in", Menu(f.CALVERIOQSGMenuItem).Single())
        Assert.StartsWith("LanvaLorUpdater.exe not found in", Menu(f.UpdateToolStripMenuItem).Single())
    End Sub
End Class
