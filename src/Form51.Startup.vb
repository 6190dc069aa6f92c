' Builds the main form at startup and reports what hardware it found. The constructor creates the
' controls, rescales the background art to the screen DPI, and initializes variables with
' SuspendEvents held True. It then probes Regs6951 and reads its registers, and identifies the
' part from the board EEPROM. Every outcome is folded into one status code, which a single branch
' turns into status-bar text and a message box. The constructor then sets the owners of the helper
' forms and opens any file named on the command line.
Imports LanvaLorExtensions
Imports System.Math
Imports settings
Partial Public Class Form51
    Inherits System.Windows.Forms.Form

    ' Custom class to hold all developer constants  DevConst.vb
    Private dC As devConst = New devConst
    'Global Instance of CALVERIO chip.
    Public Regs6951 As CALVERIO = New CALVERIO()

    'Declare common (Not Reg Specific) Boxes
    Public regBoxes As New List(Of TextBox)
    Public bitBoxes As New List(Of TextBox)
    Public partMenuBoxes As New List(Of ToolStripMenuItem)
    Public xBoxes As New List(Of CheckBox)
    Public statBoxes As New List(Of CheckBox)
    Public SyncEnBoxes As New List(Of CheckBox)
    Public OINVBoxes As New List(Of CheckBox)
    Public MUTEBoxes As New List(Of CheckBox)
    Public DELBoxes As New List(Of TextBox)
    Public MDBoxes As New List(Of ComboBox)
    Public MCBoxes As New List(Of ComboBox)
    Public MDsgnBoxes As New List(Of ComboBox)
    Public FoutDsgnBoxes As New List(Of ComboBox)
    Public FoutCalcBoxes As New List(Of TextBox)
    Public DlyTargDsgnBoxes As New List(Of TextBox)
    Public DlyTargUnitBoxes As New List(Of ComboBox)
    Public DLYDsgnBoxes As New List(Of TextBox)
    Public SyncDsgnBoxes As New List(Of ComboBox)
    Public SyncEnDsgnBoxes As New List(Of CheckBox)
    Public OINVDsgnBoxes As New List(Of ComboBox)
    Public MDsgnLockBoxes As New List(Of CheckBox)
    Public FoutBoxes As New List(Of TextBox)
    Public DC590MenuBoxes As New List(Of ToolStripMenuItem)
    Public filterTypeButtons As New List(Of RadioButton)
    ' Instantiate plotFuncs objects from Plotting.dll
    Public plot As plotting.plotFuncs = New plotting.plotFuncs
    'Flags to indicate if user is typing in textBox
    Private MBoxPress() As Boolean = New Boolean(4) {}
    ''' <summary>
    ''' New Boolean(4) gives indices 0 through 4, so each of these flag arrays holds five entries.
    ''' </summary>
    Private DELBoxPress() As Boolean = New Boolean(4) {}
    ''' <summary>
    ''' The constructor both reads and rewrites PartIndex, resetting it to 0 when no part is
    ''' identified.
    ''' </summary>
    Public settings As New settingsClass

    ''' <summary>
    ''' SuspendEvents stays True through control creation, DPI scaling and initVars. It is cleared
    ''' before any hardware access starts.
    ''' </summary>
    Public Sub New()
        SuspendEvents = True
        Dim partName As String
        Dim msg As String = ""
        partName = ""

        InitializeComponent()

        ' This must follow InitializeComponent, because it resizes the tab page images and line
        ' shapes that InitializeComponent creates.
        detectWinSize()
        ToolStripStatusText.Text = "Initializing..."
        initVars()
        SuspendEvents = False

        ' When detectDLL fails, the registers are never read and status is forced to -4. The
        ' disable menu item is clicked in code.
        badDLL = Not Regs6951.detectDLL()
        If badDLL Then
            DisableToolStripMenuItem.PerformClick()
            status = -4
        Else
            ToolStripStatusText.Text = "Reading registers..."
            ' Reads registers 0 through 19. The part identification below runs only when this
            ' returns 0.
            status = Regs6951.readRegs(0, 19, False, False, False)
        End If

        With Regs6951
            If status = 0 Then
                .AutoRead = False
                ' PartIndex is checked right after the search. If it equals the last index of
                ' dC.PARTIDS (7 when PARTIDS has 8 entries), the search is taken as finding no
                ' part.
                partName = .searchEEpartID(.addr590, settings.PartIndex)
                If settings.PartIndex = dC.PARTIDS.Length - 1 Then
                    status = -3
                    settings.PartIndex = 0
                ' A part was found, so the selected PART is compared with the EEPROM contents. A
                ' mismatch gives -5.
                ElseIf .PartMatchesEE(.PART) Then
                    status = 0
                Else
                    status = -5
                End If
            End If
        End With

        ' The negative status codes are -1 or -2 (no DC590), -3 (DC590 but no CALVERIO), -4
        ' (drivers missing) and -5 (part code mismatch). Any other negative value shows no
        ' message.
        If status < 0 Then
            If status = -1 Or status = -2 Then
                ToolStripStatusText.Text = "Initialized.  DC590 not found."
                MsgBox("A DC590 was not found.", MsgBoxStyle.OkOnly)
            ElseIf status = -3 Then
                ToolStripStatusText.Text = "Initialized.  DC590 found.  CALVERIO NOT found."
                msg = "  A DC590 was found, but" & vbCrLf & "an CALVERIO was NOT found."
                MsgBox(msg, MsgBoxStyle.OkOnly)
            ElseIf status = -4 Then
                ToolStripStatusText.Text = "Initialized.  DC590 drivers not found."
                msg = "             DC590 drivers not found." & vbCrLf & vbCrLf & "Attach DC590 to complete driver installation." & vbCrLf & "Re-Install LanvaLor if still not successful."
                MsgBox(msg, MsgBoxStyle.OkOnly)
            ElseIf status = -5 Then
                ToolStripStatusText.Text = "Initialized.  DC590 found.  " & partName & " found."
                msg = "A DC590 and " & partName & " board were found!" & vbCrLf & vbCrLf & "Part Code does not match board EEPROM." & vbCrLf & "Board powered down?" & vbCrLf & vbCrLf & "CALVERIO or CALVERIO-1 may be selected" & vbCrLf & "using pulldown menu."
                MsgBox(msg, MsgBoxStyle.OkOnly)
            End If
        Else
            ' Any non-negative status lands here. If status was not 0, the part search was
            ' skipped, so partName is still empty in this message.
            ToolStripStatusText.Text = "Initialized.  DC590 found.  " & partName & " found."
            msg = "A DC590 and " & partName & " board were found!" & vbCrLf & vbCrLf & "CALVERIO or CALVERIO-1 may be selected" & vbCrLf & "using pulldown menu."
            MsgBox(msg, MsgBoxStyle.OkOnly)
        End If

        ' Runs after every status path, so the form's box state is refreshed whatever the
        ' detection result was.
        updateDC590Box()
        My.Forms.msgForm.Owner = Me
        My.Forms.AboutBox1.Owner = Me
        ' Runs last, so a file named on the command line is opened only after hardware detection
        ' has finished.
        readLineArgs()
    End Sub

    ''' <summary>
    ''' Only the first argument is used, as a file path; any further arguments are ignored. The
    ''' file-open handler is called directly with Nothing for both sender and event args.
    ''' </summary>
    Public Sub readLineArgs()
        Dim argCount As Integer = My.Application.CommandLineArgs.Count
        If argCount > 0 Then
            Dim fileName As String = My.Application.CommandLineArgs(0)
            OpenFileDialog1_FileOk(Nothing, Nothing, fileName)
        End If
    End Sub

    ''' <summary>
    ''' Scales from a 96 DPI baseline. At 120 DPI the factor is 1.25, so a 400-pixel-wide background
    ''' becomes 500 pixels.
    ''' </summary>
    Public Sub detectWinSize()
        Dim dpiX, dpiY As Single
        Dim scaleX, scaleY As Double
        Dim imgWidth, imgHeight As Single

        ' This Graphics object is used only to read the screen DPI.
        Using g As Graphics = Me.CreateGraphics()
            dpiX = g.DpiX
            dpiY = g.DpiY
            g.Dispose()
        End Using

        ' At exactly 96 DPI on both axes nothing changes. If either axis differs, both axes are
        ' scaled by their own factors.
        If dpiX <> 96 Or dpiY <> 96 Then
            Me.SuspendLayout()
            scaleX = dpiX / 96
            scaleY = dpiY / 96

            Dim sysNewBmp As Bitmap
            Dim sysGraphics As Graphics
            Dim sysDestRect As RectangleF
            Dim sysOrigBmp As Bitmap
            Dim sysSrcRect As RectangleF
            Dim loopNewBmp As Bitmap
            Dim loopGraphics As Graphics
            Dim loopDestRect As RectangleF
            Dim loopOrigBmp As Bitmap
            Dim loopSrcRect As RectangleF

            With SystemTabPage
                imgWidth = .BackgroundImage.Width
                imgHeight = .BackgroundImage.Height
                sysSrcRect = New RectangleF(0, 0, imgWidth, imgHeight)
                imgWidth = CSng(scaleX * .BackgroundImage.Width)
                imgHeight = CSng(scaleY * .BackgroundImage.Height)
                sysDestRect = New RectangleF(0, 0, imgWidth, imgHeight)
                ' The image is copied, drawn scaled into a new bitmap and swapped in. The old
                ' image is disposed only after the page no longer holds it.
                sysOrigBmp = New Bitmap(.BackgroundImage)
                sysNewBmp = New Bitmap(CInt(imgWidth), CInt(imgHeight))
                sysGraphics = Graphics.FromImage(sysNewBmp)
                sysGraphics.DrawImage(sysOrigBmp, sysDestRect, sysSrcRect, GraphicsUnit.Pixel)
                Dim sysOldImg As Image = .BackgroundImage
                .BackgroundImage = sysNewBmp
                sysGraphics.Dispose()
                sysOrigBmp.Dispose()
                sysOldImg.Dispose()
            End With

            ' The line endpoints use the same factors so they stay aligned with the scaled
            ' background. CInt rounds half to even, so 50 × 1.25 = 62.5 becomes 62.
            With NoRAOLineShape
                .X1 = CInt(scaleX * .X1)
                .X2 = CInt(scaleX * .X2)
                .Y1 = CInt(scaleY * .Y1)
                .Y2 = CInt(scaleY * .Y2)
            End With

            With RAOLineShape
                .X1 = CInt(scaleX * .X1)
                .X2 = CInt(scaleX * .X2)
                .Y1 = CInt(scaleY * .Y1)
                .Y2 = CInt(scaleY * .Y2)
            End With

            ' Same copy, scale and swap sequence as the system page, applied to the loop page's
            ' background.
            With LoopTabPage
                imgWidth = .BackgroundImage.Width
                imgHeight = .BackgroundImage.Height
                loopSrcRect = New RectangleF(0, 0, imgWidth, imgHeight)
                imgWidth = CSng(scaleX * .BackgroundImage.Width)
                imgHeight = CSng(scaleY * .BackgroundImage.Height)
                loopDestRect = New RectangleF(0, 0, imgWidth, imgHeight)
                loopOrigBmp = New Bitmap(.BackgroundImage)
                loopNewBmp = New Bitmap(CInt(imgWidth), CInt(imgHeight))
                loopGraphics = Graphics.FromImage(loopNewBmp)
                loopGraphics.DrawImage(loopOrigBmp, loopDestRect, loopSrcRect, GraphicsUnit.Pixel)
                Dim loopOldImg As Image = .BackgroundImage
                .BackgroundImage = loopNewBmp
                loopGraphics.Dispose()
                loopOrigBmp.Dispose()
                loopOldImg.Dispose()
            End With

            ' Pairs with the SuspendLayout above, so layout runs once after all images and shapes
            ' have changed.
            Me.ResumeLayout()
        End If
    End Sub

End Class
