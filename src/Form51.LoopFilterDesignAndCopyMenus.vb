Imports System.Math
Imports System.IO
Imports CALVERIO.StripComments
Imports CALVERIO.ScriptConvert
Imports CALVERIO.SweepGenerator
Imports CALVERIO.RegisterGroup
Imports CALVERIO2

Partial Public Class Form51
    Inherits System.Windows.Forms.Form

    '---------------------custom Function: findO---------------------------------
    'Uses FindT to determine the values of the large R output divider(s) (O)
    '   to put fout in range given Ftarget and a VCO Band. 
    '    give a list with values, and retrun the lowest O value
    '    sets: Olist
    '(referencing: Rclass.RAO, Rclass.PDReq, & Rclass.POH())
    '-----------------------------------------------------------------------------------
    Private Function findO(ByRef Ftarg As Double, ByVal Flo As Double, ByVal Fhi As Double, _
                     Optional ByVal startO As Int16 = 1, _
                     Optional ByVal IntN As Byte = 1, _
                     Optional ByRef Olist As List(Of Byte) = Nothing) As Byte
        Dim O_list As New List(Of Byte)
        findO = 0
        Dim lowO As Int16
        Dim highO As Int16
        Dim direction As Int16
        If IntN = 1 Then
            lowO = CInt(My.Resources.Omax)
            highO = startO
            direction = -1              'only counting down in integer mode
        Else
            highO = CInt(My.Resources.Omax)
            lowO = startO
            direction = 1               'start at lowest frequency count towards the IOmax
        End If
        ' The loop counts down from Omax in integer mode and up to Omax otherwise. The return
        ' value is the last in-band O visited: the smallest when IntN is 1, the largest otherwise.
        ' Olist follows the same order. If nothing is in band, the result is 0 and Olist is empty.
        For i As Int16 = lowO To highO Step direction
            If oobTest(Ftarg * i, Flo, Fhi) = False Then      'if Ft*i is NOT outside the band...
                ' CByte raises an OverflowException if an in-band O is above 255.
                findO = CByte(i)                            'it is in band!
                'if list with t's requested, then add a t in range.
                O_list.Add(CByte(i))
            End If
        Next
        Olist = O_list
    End Function
    '----------------------------------End of findO-----------------------------------
    ''' <summary>
    ''' MsgBox report of BW Goal, Max BW, and Noise Optimized Bandwidth
    ''' </summary>
    ''' <param name="optBWkHz">Notise Optimized Bandwidth</param>
    Private Sub displayBWBox(ByVal optBWkHz As Double)
        Dim MaxFilt As Int16 = Val(My.Resources.MaxFilt)
        Dim msgStr As String
        msgStr = Strings.StrDup(22, " ") & "Loop Bandwidth Report:" & vbCrLf & vbCrLf & _
               "Specified Loop Bandwidth Goal = " & _
               Format(settings.BWgoalKHz, "#####0.00 kHz") & vbCrLf & vbCrLf & _
           "Absolute Maximum Loop Bandwidth = " & _
           Format(Convert.ToDouble(settings.CalcFpfdMHz) * 100, "#####0.00 kHz") & _
           vbCrLf & vbCrLf
        ' Zero or a negative value is reported as an optimum above 100 MHz.
        If optBWkHz > 0 Then
            msgStr &= "Thermal Noise Optimized Loop Bandwidth = " & stringRound(optBWkHz, 3, , , ) & " kHz" & vbCrLf & vbCrLf
        Else
            msgStr &= "Thermal Noise Optimized Loop Bandwidth > 100 MHz!!!" & vbCrLf & vbCrLf
        End If
        MsgBox(msgStr)
    End Sub
    ''' <param name="BW">BW for a type 4 filter in Hz</param>
    Private Sub designLoopFilter(ByVal BW As Double, ByRef FiltParams As settings.filtSettings, ByVal FiltType As Byte, Optional ByVal L1_Lock As Boolean = False)
        Dim N As Double         'used for calculating the RzOhms, taking prescaler into account (with and without Fb div;
        Dim Kvco As Double
        Dim partIndex As Int16
        With settings
            partIndex = .PartIndex
            Kvco = .CalcKvcoMHzV * 1000000 '(Hz/V)

            If .RAO = 0 Then '(or PDREQ=0)= average N/F (else the value in the N register is all there is) (v.30)
                N = .N
            Else : N = .N * .Pcount * .Mcount(0)
            End If
        End With
        FiltParams.BW = BW
        FiltParams.FiltType = FiltType
        'CalcRzOhms
        FiltParams.RzOhms = (2 * PI * BW) * N / (settings.ICPmA * 0.001 * Kvco) / 1.0001   '(/1.0001 to prevent 240.000k down-rounding 23mar)
        stringRound(FiltParams.RzOhms, 3, True)     '(fine tuned to 3 sig digits 23mar13)
        If FiltParams.RzOhms > 0 Then
            FiltParams.C2NF = 0
            FiltParams.R1Ohms = 0

            ' Components are in nF, hence the 1e-9 factor: C = factor / (2*pi*BW*Rz).
            FiltParams.CiNF = FiltParams.LoopFactZero / (2 * PI * BW * FiltParams.RzOhms * 0.000000001)
            FiltParams.CpNF = 1 / (FiltParams.LoopFactP1 * 2 * PI * BW * FiltParams.RzOhms * 0.000000001)
            If FiltParams.FiltType > 1 Then     'type 2+
                FiltParams.R1Ohms = FiltParams.R1Fact * FiltParams.RzOhms
                FiltParams.C2NF = 1 / (FiltParams.LoopFactP2 * 2 * PI * BW * FiltParams.R1Ohms * 0.000000001)
            End If
            Select Case FiltType
                Case 2
                    FiltParams.C2NF = 1 / (FiltParams.LoopFactP2 * 2 * PI * BW * FiltParams.R1Ohms * 0.000000001)
                Case 3, 4
                    ' Types 3 and 4 replace the C2 set just above with one that is also divided by
                    ' QP2. Type 2 keeps the same formula.
                    FiltParams.C2NF = 1 / (FiltParams.QP2 * FiltParams.LoopFactP2 * 2 * PI * BW * FiltParams.R1Ohms * 0.000000001)
                    ' A locked L1 keeps its current value; only the capacitors and resistors
                    ' follow the new bandwidth.
                    If L1_Lock = False Then         'if not locked, calculate L1 based on BW/compensation
                        '=(C4*R2 /(LoopFactP2*2*PI*BW))^2/C2
                        FiltParams.L1UH = 1.0E+15 / ((FiltParams.LoopFactP2 * 2 * PI * BW) ^ 2 * FiltParams.C2NF)
                    End If
            End Select
            ' Types 1 to 3 have no R2/C3 section, so those parts are zeroed rather than left from
            ' an earlier design.
            If FiltType < 4 Then        '2,3 (non zero): Auto set R2 & C3 to zeros
                FiltParams.R2Ohms = 0
                FiltParams.C3NF = 0
            End If
        Else                        'non-zero BW, but another calc generated a zero RZOhms  (Say for N=268210 in Int mode, or non-int mode, etc)
            FiltParams.CiNF = 0
            FiltParams.CpNF = 0
            FiltParams.C2NF = 0
            FiltParams.C3NF = 0
        End If
    End Sub

    '-------------------Design Loop Button (Calc components f/ given BW & currFt on TAB 0)---------------
    Private Sub LoopDesignButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoopDesignButton.Click
        ToolStripStatusText.Text = "Designing Loop Filter..."
        Dim BWHz As Double, PDREQ As Double
        'sets: CiPF, CpNF, RzOhms, C2NF, L1UH, R1Ohms, CpNF, R2Ohms, C3NF
        With settings
            BWHz = .BWgoalKHz * 1000
            designLoopFilter(BWHz, .FiltParams(.FiltType), .FiltType, .L1_Lock)
        End With
        ' Keeps the filter-type CheckedChanged handlers from reacting while the design values are
        ' pushed into the controls.
        SuspendEvents = True
        stuffLFParams()
        'sets Fv, Ft, Fp_BW
        updateBWFreq(BWHz, PDREQ)
        checkBWFreq()                    'check for Fpfd exceeding BW/5
        SuspendEvents = False
    End Sub
    '---------------------------------------------------------------------------------
    ''' <summary>
    ''' Copy Loop Design values to corresponding Reg Config Tab and writes to reg.
    ''' </summary>
    Private Sub CopyLoopToSysMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyLoopToSysMenuItem.Click
        With Regs6951
            .readRegs(1, 18)
            .AutoWrite = False
            .AutoRead = False
            .CPMID = 0
            .CPRST = 0
            .CPUP = 0             'ODD: clr ind=1 instead (when up=dn=0),
            .CPDN = 0             'but only for first writes.  doesn't go back when re-write
            .LKCT = 3             'End only w/two correct results

            .ND = settings.N
            .RD = settings.R

            .RAO = settings.RAO
            .SN = settings.SN
            .SR = settings.SR
            .PD = settings.P

            For i As Int16 = 0 To 4
                .SYNCEN(i) = settings.SyncEn(i)
                ' DLY(0) is left at its chip value when RAO is 1. Every other DLY is copied.
                If settings.RAO = 1 And i = 0 Then             'Bug: DLY: mentioned doesn't effect DLY(0) when PDREQ=1
                Else
                    .DLY(i) = settings.DLY(i)
                End If

                If settings.MpoweredDown(i) = True Then
                    ' MD is set to 0 before MC becomes 3, so the power-down status takes effect.
                    .MD(i) = 0      'set MD to 0 range. (needed to have MC power down status)
                    .MC(i) = 3      'set power down status
                Else
                    If settings.M_Lock(i) = True Then           'changed 21 ~july
                        .MC(i) = 2      'Lock mode
                    Else                    'Auto or Auto w Lock
                        .MC(i) = 1      'Measure Mode
                    End If
                    .MD(i) = settings.M(i)
                    ' Mute is cleared only on channels being powered up. Powered-down channels
                    ' keep their mute state.
                    .MUTE(i) = 0            'turn off mute when powering up
                End If
                .OINV(i) = settings.OINV(i)
            Next
            .FILT = settings.FILT           'First time changed
            .BD = settings.B
            .CP = settings.CP               'First time changed
            .LKWIN = settings.LKWIN         '(GUI changes Window, instead of Time, capacitance 13dec)
            .ALCCAL = 1
            .ALCMON = 1
            .ALCULOK = 1
            ' AUTOCAL follows RAO: off when RAO is 1, on otherwise.
            If .RAO = 1 Then
                .AUTOCAL = 0            'Disable Autocal when PDREQ
            Else : .AUTOCAL = 1         'Re-enable the AutoCal
            End If
            .regs(1) = 186     'Lower everything from 187 down to 1
            ' The system reference is synced to the design reference before the registers are
            ' written. CopySysToLoop does the reverse.
            settings.FrefSysMHz = Convert.ToDouble(settings.FrefMHz)  'ODD: Make sure Fref is right. (Sweep earlier in new design?)
            .writeRegs(1, 18)
            updateCommBox()
            updatePartChange()
        End With
    End Sub

    Private Sub CopySysToLoopMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopySysToLoopMenuItem.Click
        With Regs6951
            settings.N = CUInt(.ND)
            settings.R = .RD 'settings.RAO = 1, Fpfd = Fref / R * P, else Fpfd = Fref / R
            settings.RAO = .RAO
            settings.SN = .SN
            settings.SR = .SR
            settings.P = .PD
            For i As Int16 = 0 To 4
                ' A powered-down channel leaves M_Lock untouched here. Any other channel takes MD as
                ' M, which also clears MpoweredDown.
                If .MC(i) = 3 Then                  'If MC=3 (power down)
                    settings.MpoweredDown(i) = True
                Else                                'not powered down
                    If .MC(i) = 2 Then              'If MC =2 then M_Lock(i) = 1, else 0
                        settings.M_Lock(i) = True
                    Else                            'MC = 0 or 1,
                        settings.M_Lock(i) = False
                    End If
                    settings.M(i) = .MD(i)
                End If

                ' Unlike the design-to-chip copy, DLY(0) is read back even when RAO is 1.
                settings.DLY(i) = .DLY(i)
                settings.SyncEn(i) = .SYNCEN(i)
                settings.OINV(i) = .OINV(i)
            Next

            settings.FILT = .FILT
            settings.B = .BD
            settings.CP = .CP
            settings.LKWIN = .LKWIN
            settings.FrefMHz = Convert.ToDecimal(settings.FrefSysMHz)
        End With
        UpdatePartChange()
    End Sub

    '-------------------Copy Plot button---------------------------------------------------
    Private Sub CopyPlotMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyPlotMenuItem.Click
        Dim bm As System.Drawing.Bitmap
        Dim ms As New IO.MemoryStream
        Dim gTabContentsRec As Rectangle = Me.LoopDesignSimTab.TabPages(1).ClientRectangle
        'Render to Stream
        plotChart1.SaveImage(ms, Imaging.ImageFormat.Bmp)
        'Convert to bitmap
        bm = New System.Drawing.Bitmap(ms)
        'Place the bitmap in our clipboard
        Clipboard.Clear()
        Clipboard.SetImage(bm)
    End Sub
    Private Sub CopyTimePlotMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyTimePlotMenuItem.Click
        Dim bm As System.Drawing.Bitmap
        Dim ms As New IO.MemoryStream
        Dim gTabContentsRec As Rectangle = Me.LoopDesignSimTab.TabPages(2).ClientRectangle
        'Render to Stream
        oscChart.SaveImage(ms, Imaging.ImageFormat.Bmp)
        'Convert to bitmap
        bm = New System.Drawing.Bitmap(ms)
        'Place the bitmap in our clipboard
        Clipboard.Clear()
        Clipboard.SetImage(bm)
    End Sub
    '------------------Recommend BW preference---------------------------------------------
    Private Sub RecommendBWToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecommendBWToolStripMenuItem.Click
        settings.RecBW = RecommendBWToolStripMenuItem.Checked 'sets rec BW menu
        'Bug 99: Clear out recBW Text boxes when unchecked
        If settings.RecBW = False Then
            updateBWSuggestionDsgnBoxes(False)
        End If
    End Sub
    Private Sub updateRecBWMenu()
        RecommendBWToolStripMenuItem.Checked = settings.RecBW 'sets menu from settings
    End Sub
    '------------------Enable cp Alerts preference---------------------------------------------
    Private Sub EnableAlertsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnableAlertsToolStripMenuItem.Click
        settings.EnAlerts = EnableAlertsToolStripMenuItem.Checked

        'Disable the popups if unchecked. (In case the mouse is over the cp/DN box. (212)
        If settings.EnAlerts = False Then
            ToolTipCPActive.Active = False
        End If
    End Sub
    Private Sub updateEnAlertsMenu()
        EnableAlertsToolStripMenuItem.Checked = settings.EnAlerts 'sets menu from settings
    End Sub
    '------------help/troubleshoot menu cick events-------------------------------------
    Private Sub HelpMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpMenuItem.Click
        ' Mono hands the name to the viewer as given; .NET looks for it beside the program.
        Help.ShowHelp(Me, My.Computer.FileSystem.CombinePath(Application.StartupPath, "LanvaLor.chm"))
    End Sub

    Private Sub TroubleshootMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TroubleshootMenuItem.Click
        TroubleshootDialog.Show()
    End Sub

    Private Sub CALVERIOQSGMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CALVERIOQSGMenuItem.Click
        Dim file As String = "dc2248.pdf"                         'as a string for the name only
        ' Resolved against the executable's folder, so the lookup does not depend on the working
        ' directory. Process.Start opens the PDF with the associated viewer; Mono on Linux can't
        ' start a document itself, so the desktop's opener, xdg-open, is started there.
        Dim fileWPath As String = My.Computer.FileSystem.CombinePath(Application.StartupPath, file)   'as a string for combined name and path
        If My.Computer.FileSystem.FileExists(fileWPath) = True Then  'as part of the IF to make sure exists
            If Environment.OSVersion.Platform = PlatformID.Unix Then Process.Start("xdg-open", """" & fileWPath & """") Else Process.Start(fileWPath)
        Else : MsgBox(file & " not found in" & vbCrLf & fileWPath, MsgBoxStyle.Exclamation)
        End If
    End Sub
    Private Sub UpdateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateToolStripMenuItem.Click

        Dim file As String = "LanvaLorUpdater.exe"
        Dim fileWPath As String = My.Computer.FileSystem.CombinePath(Application.StartupPath, file)  'as a string for combined name and path

        If My.Computer.FileSystem.FileExists(fileWPath) = True Then  'as part of the IF to make sure exists
            Process.Start(fileWPath)
        Else : MsgBox(file & " not found in" & vbCrLf & fileWPath, MsgBoxStyle.Exclamation)
        End If
    End Sub
#Region "programmatic updates of the filter selector buttons & params"

    Private Sub FilterType3Button_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilterType3Button.CheckedChanged
        If SuspendEvents = True Then Exit Sub
        ' Unchecking the previously selected radio button also raises CheckedChanged. Acting only
        ' on Checked = True runs the update once per change.
        If FilterType3Button.Checked = True Then
            settings.FiltType = 3
            updateFilterTypeButton()
        End If
    End Sub

    Private Sub FilterType2Button_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilterType2Button.CheckedChanged
        If SuspendEvents = True Then Exit Sub
        If FilterType2Button.Checked = True Then
            settings.FiltType = 2
            updateFilterTypeButton()
        End If
    End Sub

    Private Sub FilterType1Button_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilterType1Button.CheckedChanged
        If SuspendEvents = True Then Exit Sub
        If FilterType1Button.Checked = True Then
            settings.FiltType = 1
            updateFilterTypeButton()
        End If
    End Sub

    Private Sub updateFilterTypeButton(Optional ByVal getSettings As Object = False)
        ' getSettings is an Object converted with CBool. True means the buttons are being set from
        ' settings rather than by the user.
        If CBool(getSettings) = True Then                 'Receiving update, not changing it.
            ' A FiltType above MaxFilt is lowered by one, so it is never shown past the last type.
            If settings.FiltType > CInt(My.Resources.MaxFilt) Then settings.FiltType -= 1               'prevent a filter type past MaxFilt

            ' FiltType 1 to 3 maps to list index 0 to 2. A FiltType of 0 or above the list size
            ' would be out of range.
            filterTypeButtons(settings.FiltType - 1).Checked = True    'check the correct button
        End If
        ' When events are suspended, only the button is updated; the parameters and plot are not
        ' refreshed.
        If SuspendEvents = True Then Exit Sub
        stuffLFParams()
        updateBWFreq()              'to display new sections in the filter plot by updating BW (01sep)
    End Sub
#End Region
End Class
