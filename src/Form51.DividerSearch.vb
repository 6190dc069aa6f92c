' Searches for divider settings that produce the requested output frequencies, and derives the
' matching sync and delay settings. findIntSettings drives the divider search. It calls
' findDivSettings to list candidate PD/MD divider sets, asks findRN for R and N for each
' candidate, keeps the candidate with the smallest error ratio (the lower R on ties), and writes
' it back into settings. findSyncSettings sets settings.RAO from DlyMD, and findIntSettings and
' findDlySettings both read RAO. findDlySettings also reads the N chosen by the divider search.
' Every finder returns True on failure and leaves the reason in its message argument.
Imports System.Math
Imports CALVERIO.LT_Control_Framework

Partial Public Class Form51

    Inherits System.Windows.Forms.Form

    Private a As Byte
    Private d As Boolean

    ''' <summary>
    ''' Returns True with errMsg set on failure, and False after appending at least one DividerSet.
    ''' A non-negative PDindex fixes the PD search to that single index, while a negative one
    ''' searches the whole PD list. Each of the five FoutMHz entries that is not positive counts as
    ''' a powered-down output. The list is expected to be empty on entry, because each new set is
    ''' addressed as solutionCtr - 1.
    ''' </summary>
    Private Function findDivSettings(ByRef FoutMHz() As Decimal, vcoParams As settings.oscSettings, ByRef PDindex As Int16, RAO As Byte, ByRef solutionList As List(Of DividerSet), ByRef PDO() As Boolean, ByRef errMsg As String) As Boolean

        ' determines MD divider values for input/output freqs. and an input PD divider index for a possible new oscillator frequency
        ' Inputs: FoutMHz, vcoParams.FreqMaxMHz, vcoParams.FreqMinMHz
        ' Outputs: dividerSetting Collection, errMsg, PDO 
        Dim errorRange As Double = 0.001
        ' Counts the sets appended by this call and indexes the newest one.
        Dim solutionCtr As UInt16 = 0
        ' Per-output MD list index. UInt32.MaxValue marks "not found yet", 0 marks an unused
        ' output, and MDmaxIndex + 1 is later stored for powered-down outputs.
        Dim MDindex(4) As UInt32
        Dim MDO(4) As Boolean
        ' For each output, the PD indexes under which that output is either powered down or
        ' accepted by the range test.
        Dim PDOPriority(4) As List(Of Int16)
        Dim PDlist As New List(Of Int16)
        Dim PDfixed As Boolean
        Dim solutionsOK As Boolean
        Dim MDparity As Boolean
        Dim iOut As Int16
        Dim iPD As Int16
        Dim PDf, PDb As Int16
        Dim MDb As Int16
        Dim Ii As Int16
        Dim MDmaxIndex As Int16
        Dim FvcoMin As Decimal
        Dim FvcoMax As Decimal
        Dim MD As Decimal
        Dim FoutMin As Decimal
        Dim FoutMax As Decimal
        Dim Fvco As Decimal
        Dim FvcoMHz As Decimal
        Dim Fpfd As Decimal
        Dim ErrorRatio As Decimal
        Dim minErrorRatio As Decimal
        Dim maxErrorRatio As Decimal
        Dim maxErrorRatioMin As Decimal

        errMsg = ""

        ' Find minimum output freq.
        FoutMin = 1000000000
        ' FoutMax starts at 0 and FoutMin (just above) at 1e9, so the first positive output
        ' replaces both.
        FoutMax = 0
        maxErrorRatioMin = 0

        ' findIntSettings passes -1 here unless P is locked.
        If PDindex >= 0 Then
            PDfixed = True
        End If

        ' Index of the last MD list entry. The MD searches below run up to it, and the spread
        ' check uses its value.
        MDmaxIndex = CShort(dC.MDListDbl.Length - 1)

        For iOut = 0 To 4
            MDO(iOut) = False
            PDOPriority(iOut) = New List(Of Int16)
            If CDbl(FoutMHz(iOut)) > 0 Then
                FoutMin = Min(FoutMin, FoutMHz(iOut))
                FoutMax = Max(FoutMax, FoutMHz(iOut))
                MDindex(iOut) = UInt32.MaxValue
            Else
                MDindex(iOut) = 0
            End If
        Next

        ' The checks run in order: nothing powered, top output above half of vcoParams.FreqMaxMHz,
        ' then max/min spread. For example, outputs of 100 and 10 MHz (ratio 10) fail unless the
        ' last MD entry times 1.001 is at least 10.
        If CDbl(FoutMax) = 0 Then
            errMsg = "All outputs powered down." & vbCrLf & vbCrLf & "Solution Not Found."
            Return True
        ElseIf CDbl(FoutMax) > vcoParams.FreqMaxMHz / 2 Then
            errMsg = "Maximum output frequency too large." & vbCrLf & vbCrLf & "Solution Not Found."
            Return True
        ElseIf CDbl(FoutMin) > 0 Then
            If CDbl(FoutMax / FoutMin) > dC.MDListDbl(MDmaxIndex) * (1.0 + errorRange) Then
                errMsg = "Maximum versus minimum output frequency too large." & vbCrLf & vbCrLf & "Solution Not Found."
                Return True
            End If
        Else
            errMsg = "Minimum specified output frequency = 0." & vbCrLf & vbCrLf & "Solution Not Found."
            Return True
        End If

        ' Find all usable PD values (PD index's for which pdfreq allowable for all outputs)
        If PDfixed Then
            PDf = PDindex
            PDb = PDindex
        Else
            PDf = 0
            PDb = CShort(dC.PDListDbl.Length - 1)
        End If

        ' Coarse screen of each PD. The window runs from FreqMinMHz / PD / lastMD / 1.001 to
        ' FreqMaxMHz / PD * 1.001, so with FreqMaxMHz 3000 and PD 2 the upper bound is 1501.5.
        For iPD = PDf To PDb
            ' Calculates min. allowable Fvco values for the PD and MDvalue to integer-N divide down to FoutMin.
            ' and max. allowable Fvco values for the PD and MD value to integer-N divide down to FoutMax.
            FvcoMax = CDec(vcoParams.FreqMaxMHz / dC.PDListDbl(iPD) * (1 + errorRange))
            FvcoMin = CDec(vcoParams.FreqMinMHz / dC.PDListDbl(iPD) / dC.MDListDbl(MDmaxIndex) / (1 + errorRange))
            For iOut = 0 To 4
                ' For the PD and MD value, check whether FoutMHz is acceptable.
                If CDbl(FoutMHz(iOut)) <= 0 Or Not oobTest(CDbl(FoutMHz(iOut)), CDbl(FvcoMin), CDbl(FvcoMax)) Then
                    PDOPriority(iOut).Add(iPD)
                End If
            Next
        Next

        ' determine if all output frequencies are possible.  If not get out
        solutionsOK = True
        ' Gives up if any powered output was rejected under every PD in range.
        For iOut = 0 To 4
            If CDbl(FoutMHz(iOut)) > 0 And PDOPriority(iOut).Count = 0 Then
                solutionsOK = False
            End If
        Next

        If Not solutionsOK Then
            errMsg = "Output frequencies not possible." & vbCrLf & vbCrLf & "Solution Not Found."
            Return True
        End If

        ' Check PDindex's to see which ones work for all (powered-up) outputs
        For iPD = PDf To PDb
            solutionsOK = True
            iOut = 0
            Do While iOut <= 4 And solutionsOK
                If CDbl(FoutMHz(iOut)) > 0 And Not PDOPriority(iOut).Contains(iPD) Then
                    solutionsOK = False
                    Exit Do    ' End loop when solution fails for any output.
                End If
                iOut += 1
            Loop
            If solutionsOK Then
                PDlist.Add(iPD)
            End If
        Next

        If PDlist.Count > 0 Then

            Fvco = 0
            Ii = 0
            errMsg = ""

            ' Runs at most two passes. Any pass that saves a set returns at once, so the second
            ' pass runs only when the first found nothing.
            Do While CDbl(Fvco) = 0 And Ii < 2

                Ii += 1

                ' Each PD in PDlist is tried independently, and each one that fits every powered
                ' output adds its own DividerSet.
                For iPDs As Int16 = 0 To PDlist.Count - 1

                    maxErrorRatio = 0
                    Fvco = 0
                    FvcoMHz = 0
                    minErrorRatio = 0

                    ' Fpfd here holds the PD list value itself, and it also scales FvcoMHz into
                    ' Fvco.
                    Fpfd = CDec(dC.PDListDbl(PDlist(iPDs)))

                    ' Calculates min. allowable Fvco values for the PD value to integer-N divide down to FoutMin.
                    ' and max. allowable Fvco values for the PD value to integer-N divide down to FoutMax.
                    FvcoMax = CDec(vcoParams.FreqMaxMHz / CDbl(Fpfd) * (1.0 + errorRange))
                    FvcoMin = CDec(vcoParams.FreqMinMHz / CDbl(Fpfd) / (1.0 + errorRange))

                    For iOut = 0 To 4
                        If CDbl(FoutMHz(iOut)) > 0 Then
                            MDindex(iOut) = UInt32.MaxValue
                            ' A PD value with a fractional part above 0.001 (2.5 Mod 1 = 0.5, for
                            ' example) makes the first pass start the MD search at index 1,
                            ' skipping index 0. The second pass includes index 0, and a success
                            ' there appends the subharmonic note.
                            If CDbl(Fpfd) Mod 1 > errorRange Then
                                MDparity = True
                                If Ii = 2 Then
                                    MDb = 0
                                Else
                                    MDb = 1
                                End If
                            Else
                                MDparity = False
                                MDb = 0
                            End If
                            ' The search stops at the first MD index that fits, so the lowest
                            ' fitting index is the one kept.
                            For iMDs As Int16 = MDb To MDmaxIndex
                                MD = CDec(dC.MDListDbl(iMDs))
                                ' Set SolutionOK and ErrorRatio = minimum value (-1)
                                ErrorRatio = -1
                                solutionsOK = False
                                ' The first powered output fixes FvcoMHz = Fout * MD, provided it
                                ' passes the FvcoMin/FvcoMax test. Each later output must then
                                ' give Fout * MD within FvcoMHz / 1.001 to FvcoMHz * 1.001. For
                                ' FvcoMHz 500 that window is about 499.5 to 500.5, so 124.8 MHz
                                ' with MD 4 (499.2) falls outside it.
                                If CDbl(Fvco) = 0 Then
                                    ' First output sets Fvco for this PD value.
                                    FvcoMHz = FoutMHz(iOut) * MD
                                    If Not oobTest(CDbl(FvcoMHz), CDbl(FvcoMin), CDbl(FvcoMax)) Then
                                        Fvco = Fpfd * FvcoMHz
                                        MDindex(iOut) = CUInt(iMDs)
                                        solutionsOK = True
                                    End If
                                ElseIf Not oobTest(CDbl(FoutMHz(iOut) * MD), CDbl(FvcoMHz) / (1 + errorRange), CDbl(FvcoMHz) * (1 + errorRange)) Then
                                    ' For the PD and MD value, check whether Fout is acceptable.
                                    MDindex(iOut) = CUInt(iMDs)
                                    solutionsOK = True
                                End If

                                If solutionsOK Then
                                    ' Relative error of this output against the shared VCO. For
                                    ' example, 500 / 4 / 124.9 gives about 0.0008.
                                    ErrorRatio = CDec(Abs(1 - CDbl(FvcoMHz / MD / FoutMHz(iOut))))
                                    ' Both branches leave the MD loop. minErrorRatio only ever
                                    ' grows, so it holds the largest error among the outputs
                                    ' fitted so far under this PD.
                                    If ErrorRatio <= minErrorRatio Then Exit For
                                    minErrorRatio = ErrorRatio
                                    Exit For
                                End If
                            Next

                            ' No MD fits this output. Clearing Fvco keeps this PD from being
                            ' saved, and Exit For skips the remaining outputs.
                            If MDindex(iOut) = UInt32.MaxValue Then
                                If CDbl(Fvco) > 0 Then Fvco = 0
                                ' MD value not found
                                MDindex(iOut) = 0
                                Exit For
                            Else
                                ' MDindex found
                                If minErrorRatio > maxErrorRatio Then maxErrorRatio = minErrorRatio
                            End If

                        Else
                            ' Powered-down outputs get an index one past the last MD entry.
                            MDindex(iOut) = CUInt(MDmaxIndex + 1)
                        End If

                    Next

                    ' save solution
                    If CDbl(Fvco) > 0 Then
                        ' Sets PDO for all outputs
                        For iOut = 0 To 4
                            ' Powered outputs get PDO False. Output 0, when powered down with RAO
                            ' = 1, gets MD index 0 and PDO True. Other PDO entries keep the
                            ' caller's values.
                            If CDbl(FoutMHz(iOut)) > 0 Then
                                PDO(iOut) = False
                            ElseIf iOut = 0 And RAO = 1 Then
                                MDindex(iOut) = 0
                                PDO(iOut) = True
                            End If
                        Next

                        ' CopyTo copies the five indexes into the set's own MDindex array, so
                        ' later PD iterations that reuse MDindex leave the saved sets unchanged.
                        solutionList.Add(New DividerSet)
                        solutionCtr += 1
                        With solutionList(solutionCtr - 1)
                            .PDindex = CByte(PDlist(iPDs))
                            .Fvco = Fvco
                            .maxFoutErrorRatio = maxErrorRatio
                            MDindex.CopyTo(.MDindex, 0)
                        End With
                    End If

                Next

                ' errMsg is overwritten on each pass that finds nothing, so after two failed
                ' passes it holds the not-found message.
                If solutionCtr = 0 Then
                    errMsg = "Combination of PD and MD values not found for all outputs." & vbCrLf & vbCrLf & "Solution Not Found."
                Else
                    ' a solution was found
                    If Ii = 2 Then errMsg = errMsg & vbCrLf & vbCrLf & "However, an alternate solution WAS found producing Fout/2" & vbCrLf & "subharmonic due to P = x.5 and Mx = 1."
                    Return False
                End If

            Loop

        Else
            errMsg = "No PD value satisfies all output frequencies." & vbCrLf & vbCrLf & "Solution Not Found."
            Return True
        End If

        ' Reached only after both passes fail, at which point errMsg is non-empty.
        If errMsg = "" Then
            Return False
        Else
            Return True
        End If


    End Function

    ''' <summary>
    ''' Returns True on failure. On success it writes R, N, Marray, M_Lock and P into settings. A
    ''' locked P fixes the PD index for findDivSettings, and locked N and/or R constrain findRN for
    ''' every candidate.
    ''' </summary>
    Private Function findIntSettings(ByRef errMsg As String) As Boolean
        ' Determines optimum INT hardware settings for given
        ' MHzOut(offset) and Fpfd values.

        Dim vcoParams As New settings.oscSettings
        Dim solList As New List(Of DividerSet)
        Dim partIndex As Byte = CByte(settings.PartIndex)
        Dim failure As Boolean = False
        Dim iSolNew As Byte
        Dim errorRatio As Decimal
        Dim minErrorRatio As Decimal
        Dim FrefMin As Decimal
        Dim FvcoTarg As Double
        Dim NminStatic As UInt32
        Dim LCMcheck As Double
        Dim LCMtest As Boolean
        Dim PDval As Int16
        Dim MDval(4) As UInt32
        Dim Fstep As UInt32
        Dim iSol As Byte
        Dim RNfail As Boolean
        Dim PDO(4) As Boolean

        errMsg = ""

        With settings
            vcoParams = .VCOparamsA(partIndex)
            ' DlyMD = 2 forces R to 1 in every branch below, and is also passed to findRN as
            ' forceR1.
            LCMtest = .DlyMD = 2
            If .P_Lock Then
                PDval = .P
            Else
                PDval = -1
            End If
            failure = findDivSettings(.FoutMHzArray, vcoParams, PDval, .RAO, solList, PDO, errMsg)

            If failure Then
                Return failure
            Else
                ' From here, failure stays True unless findRN succeeds for at least one candidate.
                failure = True
            End If

            ' Set up R and N solver
            If solList.Count > 0 Then
                ' Seeded high so that the first successful candidate is always taken.
                minErrorRatio = 1000000
                For iSol = 0 To solList.Count - 1
                    With solList(iSol)
                        FvcoTarg = .Fvco
                        PDval = .PDindex
                        MDval = .MDindex
                        ' Each candidate starts with findDivSettings' message, which may carry the
                        ' subharmonic note. findRN may overwrite it.
                        .errMsg = errMsg
                    End With

                    Fstep = 0
                    NminStatic = 0
                    ' With RAO 1, LCMcheck is the PD value times output 0's MD value (PD 2 and MD
                    ' 4 give 8), and findRN divides Fvco by it when solving N. With RAO 0, findRN
                    ' uses the plain N path.
                    Select Case .RAO
                        Case 0
                            LCMcheck = 0
                        Case 1
                            LCMcheck = dC.PDListDbl(PDval) * dC.MDListDbl(MDval(0))
                    End Select

                    ' Pre-determine R and N divider settings.
                    If .N_Lock And Not .R_Lock Then
                        ' Impose N and allow R value as necessary.
                        NminStatic = .N
                        If LCMtest Then
                            Fstep = 1
                        Else
                            Fstep = 0
                        End If
                    ElseIf .N_Lock And .R_Lock Then
                        NminStatic = .N
                        If LCMtest Then
                            Fstep = 1
                        Else
                            Fstep = .R
                        End If
                    Else
                        If LCMtest Then
                            Fstep = 1
                        ElseIf settings.R_Lock Then
                            Fstep = .R
                        End If
                    End If

                    ' findRN updates Fstep and NminStatic by reference to the solved R and N, and
                    ' writes its message into this candidate's errMsg.
                    RNfail = findRN(.FrefMHz, FvcoTarg, Fstep, NminStatic, LCMcheck, LCMtest, solList(iSol).errMsg)
                    If Not RNfail Then

                        failure = False

                        ' Rebuilds the VCO frequency the solution reaches. For example, Fref 25, R
                        ' 1, N 20 and LCMcheck 8 give 4000, which is then compared with FvcoTarg,
                        ' inflated by the candidate's worst output error.
                        FrefMin = .FrefMHz / Fstep * NminStatic
                        If .RAO Then
                            FrefMin *= LCMcheck
                        End If

                        With solList(iSol)
                            .N = NminStatic
                            .R = Fstep
                            errorRatio = Abs(1 - FrefMin / FvcoTarg * (1 + .maxFoutErrorRatio))
                        End With

                        ' Choose lowest errorRatio and choose lowest R of the same errorRatio value.
                        If errorRatio < minErrorRatio Then
                            minErrorRatio = errorRatio
                            iSolNew = CByte(iSol)
                        ElseIf errorRatio = minErrorRatio Then
                            If Fstep < solList(iSolNew).R Then
                                iSolNew = CByte(iSol)
                            End If
                        End If

                    End If

                Next

            End If

            ' All candidates failed in findRN, so the first candidate's message is reported.
            If failure Then
                errMsg = solList(0).errMsg
                Return failure
            End If
        End With

        ' Reached only after some candidate succeeded, so iSolNew names a successful one. R and N
        ' are written only when non-zero, and Marray takes the same array as the chosen set.
        With solList(iSolNew)
            If .R <> 0 Then settings.R = .R
            If .N <> 0 Then settings.N = .N
            settings.Marray = .MDindex
            settings.M_Lock = PDO
            settings.P = .PDindex
            errMsg = .errMsg
        End With

        Return False

    End Function

    ''' <summary>
    ''' Returns True with a message when the sync choices are inconsistent. DlyMD maps to the RAO,
    ''' SN and SR flags, and each output's Sync value maps to SyncEn. Sync values other than 0 and 1
    ''' also count that output as a Follower-Driver.
    ''' </summary>
    Private Function findSyncSettings(ByRef errMsg As String) As Boolean

        ' Sets Sync Delay values for the user-selected Sync Type.
        Dim fail As Boolean = False
        Dim iOut As Int16
        Dim minOut0 As Boolean = False
        Dim minOut As Double
        Dim FdrvrUsed As Boolean = False

        errMsg = ""

        With settings
            ' DlyMD 0 clears RAO. DlyMD 1 and 2 set RAO with SN and SR cleared. DlyMD 3 sets all
            ' three. Any other value leaves them unchanged.
            Select Case .DlyMD
                Case 0
                    .RAO = 0
                    .SN = 0
                    .SR = 0
                Case 1
                    .RAO = 1
                    .SN = 0
                    .SR = 0
                Case 2
                    .RAO = 1
                    .SN = 0
                    .SR = 0
                    minOut0 = True
                    minOut = 1000000000
                Case 3
                    .RAO = 1
                    .SN = 1
                    .SR = 1
            End Select

            For iOut = 0 To 4
                ' A zero frequency disables sync whatever the Sync selection is.
                If CDbl(.FoutMHz(iOut)) = 0 Then
                    .SyncEn(iOut) = 0
                Else
                    ' DRIVER is always enabled (if selected).
                    Select Case .Sync(iOut)
                        Case 0
                            .SyncEn(iOut) = 0
                        Case 1
                            .SyncEn(iOut) = 1
                        Case Else
                            .SyncEn(iOut) = 1
                            FdrvrUsed = True
                    End Select

                    ' Only in DlyMD 2: tracks the lowest frequency among OUT0 and the sync-enabled
                    ' outputs.
                    If minOut0 = True And (.SyncEn(iOut) = 1 Or iOut = 0) Then
                        minOut = Min(CDbl(.FoutMHz(iOut)), minOut)
                    End If

                End If

            Next

            ' OUT0 must be the lowest frequency output.
            If minOut0 = True Then
                ' For example, OUT0 at 10 MHz with a sync-enabled 5 MHz output fails, and so does
                ' a powered-down OUT0.
                If (CDbl(.FoutMHz(0)) = 0 Or minOut < CDbl(.FoutMHz(0))) Then
                    fail = True
                    errMsg = "OUT0 must be lowest output frequency" & vbCrLf & "for EZParallelSync." & vbCrLf & vbCrLf & "Solution not attempted."
                    Return fail
                End If
            End If

            ' With SyncMD 0, at least one output must have a Sync value other than 0 or 1.
            If .SyncMD = 0 And Not FdrvrUsed Then
                errMsg = "At least one output must be selected as a Follower-" & vbCrLf & "Driver when device used as a CONTROLLER." & vbCrLf & vbCrLf & "Solution not found."
                Return True
            End If

        End With

        Return False

    End Function

    ''' <summary>
    ''' Converts each output's delay target to high-speed clock counts and subtracts Follower-Driver
    ''' latency. With RAO set, it snaps each delay to a grid. It then shifts all delays by one
    ''' common offset so the smallest is not negative, and stores them in DLY through limit with
    ''' bounds 0 and 255.
    ''' </summary>
    Private Function findDlySettings(ByRef errMsg As String) As Boolean
        ' Determines the optimum Sync Delay settings for
        ' frequency values for all outputs.

        Dim delay1(4) As Int16  ' Delay values for DelayMD=1.
        Dim minDelay As Int16
        Dim DlyComp As Int16
        Dim fail As Boolean = False
        Dim drvDelay As Int16
        Dim iOut As Int16

        Regs6951.AutoRead = False
        DlyComp = 0
        minDelay = 0
        With settings

            ' Convert delay settings to hi-speed clocks.
            Dim H_D_clk As Double = CDbl(1000 / .CalcFpdivMHz)
            ' Output 0's count, used as part of the RAO grid step.
            Dim ODivRatio As Int16 = CShort(.Mcount(0))
            ' No delay is applied to outputs that are off or not synced, nor to output 0 when RAO
            ' is 1. These get -1 and are left out of the common offset.
            Dim noDelay = Function(i As Int16) CDbl(.FoutMHz(i)) = 0 Or .Sync(i) = 0 Or (.RAO = 1 And i = 0)

            For iOut = 0 To 4
                If noDelay(iOut) Then
                    delay1(iOut) = -1
                Else
                    ' Convert delay units to Hi-speed clocks
                    Select Case .DlyTargUnit(iOut)
                        Case 0
                            ' Units in Hi-speed clocks
                            delay1(iOut) = CShort(.DlyTarg(iOut))
                        Case 1
                            delay1(iOut) = CShort(Floor(.DlyTarg(iOut) / H_D_clk + 0.5))
                    End Select

                    ' Correct for delay of the Follower-Driver mode (7 clocks per divide).
                    Dim divider As Int16 = CShort(.Mcount(iOut))

                    Select Case .FlDrv(iOut)
                        Case 0
                            drvDelay = 0
                        Case Else
                            ' For example, Mcount 4 costs 28 clocks.
                            drvDelay = CShort(7 * divider)
                    End Select

                    Select Case .RAO
                        Case 0
                            DlyComp = CShort(delay1(iOut) - drvDelay)
                        Case Else
                            ' Rounds the corrected delay down to 18 plus a multiple of N *
                            ' ODivRatio. With N 10 and ODivRatio 4 the step is 40, so 100 - 28 =
                            ' 72 gives 18 + 40 * Floor(54 / 40) = 58.
                            DlyComp = CShort(18 + .N * ODivRatio * Floor((delay1(iOut) - drvDelay - 18) / (.N * ODivRatio)))
                    End Select

                    ' minDelay starts at 0, so only negative results lower it.
                    minDelay = Min(minDelay, DlyComp)
                    delay1(iOut) = DlyComp

                End If
            Next

            ' For example, corrected delays of -12 and 30 get an offset of 12 and become 0 and 42.
            DlyComp = CShort(Max(0, -minDelay))

            For iOut = 0 To 4
                If Not noDelay(iOut) Then
                    delay1(iOut) += DlyComp
                    If .SyncMD = 0 Then
                        If .FlDrv(iOut) Then
                            ' Follower-Driver outputs in controller mode need an output divide of
                            ' 32 or less; their 7 clocks per divide are already taken off above.
                            If .Mcount(iOut) > 32 Then
                                fail = True
                                errMsg = "Frequency for Follower-Driver too low (OUT" & Format(iOut) & ")." & vbCrLf & "Solution not Found."
                                Return fail
                            End If
                        End If
                    End If
                End If
                ' Runs for every output, including the no-delay ones that still hold -1.
                .DLY(iOut) = CInt(limit(delay1(iOut), CByte(0), CByte(255)))
            Next
        End With

        Return fail
    End Function

    ''' <summary>
    ''' Solves the R and N divide ratios for Fref and Fvco, returning True with msgStr on failure.
    ''' Both zero means both are free, R &gt; 0 with N = 0 means only N is solved, and N &gt; 0
    ''' means N is fixed while R is solved or checked. A positive P_M_RAO selects the path that also
    ''' multiplies by it. Solved values are written back through R and N.
    ''' </summary>
    Private Function findRN(ByRef Fref As Double, ByRef Fvco As Double, ByRef R As UInt32, ByRef N As UInt32, ByVal P_M_RAO As Double, ByVal forceR1 As Boolean, ByRef msgStr As String) As Boolean
        ' Description: Solves for R and/or N divide ratios to achieve input settings.

        Const R_Nmax As Int16 = 63
        Dim RAOb As Int16

        If P_M_RAO > 0 Then
            RAOb = 1
        Else
            RAOb = 0
        End If

        Dim Fpfd As Double = 1000000000
        Dim Rint As Int32 = 0       ' Integer R hardware programming word.
        Dim Nint As Int32           ' Integer N hardware programming word.
        Dim Fpfd_ret As Double
        Dim Fvco_ret As Double
        Dim iterFail As Boolean
        Dim iterMsg As String
        Dim Rtry As Int32
        Dim Ntry As Int32

        ' Tries R = 1 to 63 and accepts the first whose Fpfd passes the 0.001 to 100 test and
        ' whose rounded N lands Fvco within 1e-4. For example, Fref 25 and Fvco 4000 with RAO 0
        ' give R 1 and N 160 at once.
        If N = 0 And R = 0 Then

            Rint = 1

            Do
                Fpfd_ret = Fref / Rint
                If Not oobTest(Fpfd_ret, 0.001, 100) Then

                    Select Case RAOb
                        Case 0
                            ' N is rounded and then passed through limit with the NDMIN/NDMAX
                            ' bounds for this RAO index.
                            Nint = CInt(limit(Int(Fvco / Fpfd_ret + 0.5), dC.NDMIN(RAOb), dC.NDMAX(RAOb)))
                            Fvco_ret = Fpfd_ret * Nint
                        Case Else
                            Nint = CInt(limit(Int(Fvco / P_M_RAO / Fpfd_ret + 0.5), dC.NDMIN(RAOb), dC.NDMAX(RAOb)))
                            Fvco_ret = Fpfd_ret * Nint * P_M_RAO
                    End Select

                    ' Acceptance tolerance.
                    If Abs((Fvco_ret / Fvco) - 1) <= 0.0001 Then
                        R = CUInt(Rint)
                        N = CUInt(Nint)
                        Return False
                    End If
                End If
                Rint += 1
            Loop While Rint <= R_Nmax

            ' No solution possible
            msgStr = "Solution for R and N not found." & StrDup(2, vbCrLf) & "Try manually setting R."
            Return True

        End If

        If R > 0 And N = 0 Then
            ' R is given, N is unknown.
            Fpfd_ret = Fref / R
            Select Case RAOb
                Case 0
                    Nint = CInt(Int(Fvco / Fpfd_ret + 0.5))
                    Fvco_ret = Fpfd_ret * Nint
                Case 1
                    Nint = CInt(Int(Fvco / P_M_RAO / Fpfd_ret + 0.5))
                    Fvco_ret = Fpfd_ret * Nint * P_M_RAO
            End Select

            If oobTest(Fpfd_ret, 0.001, 100) Then
                ' With R forced to 1, iterateFindRN re-solves with R free, and on success its
                ' suggestion is appended to the message.
                If forceR1 Then
                    iterMsg = ""
                    Rtry = CInt(R)
                    Ntry = 0
                    iterFail = iterateFindRN(Fref, Fvco, Rtry, Ntry, P_M_RAO, forceR1, iterMsg)
                    msgStr = "Fpfd too high (R must be 1 and Fref must be ≤ " & Format(100.0) & " MHz.)"
                    If Not iterFail Then
                        msgStr = msgStr & iterMsg
                    Else
                        msgStr = msgStr & StrDup(2, vbCrLf) & "Try changing Fref."
                    End If
                Else
                    msgStr = "Fpfd too high (R is constrained)."
                    msgStr = msgStr & StrDup(2, vbCrLf) & "Try increasing R or decreasing Fref."
                End If
                Return True
            End If

            ' N is rejected if it falls outside the NDMIN/NDMAX test or misses Fvco by more than
            ' 1e-4.
            If oobTest(Nint, dC.NDMIN(RAOb), dC.NDMAX(RAOb)) Or Abs(Fvco_ret / Fvco - 1) > 0.0001 Then
                If forceR1 Then
                    iterMsg = ""
                    Rtry = CInt(R)
                    Ntry = 0
                    iterFail = iterateFindRN(Fref, Fvco, Rtry, Ntry, P_M_RAO, forceR1, iterMsg)
                    msgStr = "Solution for N not found (R must be 1)."
                    If Not iterFail Then
                        msgStr = msgStr & iterMsg
                    Else
                        msgStr = msgStr & StrDup(2, vbCrLf) & "Try changing Fref."
                    End If
                Else
                    msgStr = "Solution for N not found (R is constrained)." & StrDup(2, vbCrLf) & "Try changing R or Sync contraints."
                End If
                Return True
            End If

            N = CUInt(Nint)
            Return False
        End If

        ' N is given.
        Select Case RAOb = 0
            Case True
                Fpfd_ret = Fvco / N
            Case False
                Fpfd_ret = Fvco / N / P_M_RAO
        End Select

        If oobTest(Fpfd_ret, 0.001, 100) Then
            msgStr = "Fpfd too high (N set too low)." & StrDup(2, vbCrLf) & "Try increasing N."
            Return True
        End If

        If R > 0 Then
            Rint = CInt(R)
        Else
            Rint = CInt(Int(Fref / Fpfd_ret + 0.5))
        End If

        Fpfd_ret = Fref / Rint
        Select Case RAOb
            Case 0
                Fvco_ret = Fpfd_ret * N
            Case 1
                Fvco_ret = Fpfd_ret * N * P_M_RAO
        End Select

        ' R must lie within 1 to R_Nmax. A given R gets its own message.
        If oobTest(Rint, 1, R_Nmax) Then
            If R > 0 Then
                msgStr = "R = " & Format(Rint) & " not allowed." & StrDup(2, vbCrLf) & "Try changing R."
                Return True
            End If
            msgStr = "Solution for R not found (R = " & Format(Rint) & " not allowed)." & StrDup(2, vbCrLf) & "Try manually setting R or changing N."
            Return True
        End If

        If oobTest(Fpfd_ret, 0.001, 100) Then
            msgStr = "Fpfd too high (poor R solution found)." & StrDup(2, vbCrLf) & "Try changing N."
            Return True
        End If

        ' The last check is a 1e-4 tolerance on the rebuilt Fvco. Only in the R-forced case is an
        ' alternative with R free searched.
        If Abs(Fvco_ret / Fvco - 1) > 0.0001 Then
            If R > 0 Then
                If forceR1 Then
                    iterMsg = ""
                    Rtry = CInt(R)
                    Ntry = CInt(N)
                    iterFail = iterateFindRN(Fref, Fvco, Rtry, Ntry, P_M_RAO, forceR1, iterMsg)
                    msgStr = "Solution not found (N is constrained and R must be 1)."
                    If Not iterFail Then
                        msgStr = msgStr & iterMsg
                    Else
                        msgStr = msgStr & StrDup(2, vbCrLf) & "Try changing Fref or N."
                    End If
                Else
                    msgStr = "Solution not found (R and N are constrained)." & StrDup(2, vbCrLf) & "Try changing R or N."
                End If
            Else
                msgStr = "Solution for R not found (N is constrained)." & StrDup(2, vbCrLf) & "Try changing N."
            End If
            Return True
        End If

        ' Accept solution.
        R = CUInt(Rint)
        Return False

    End Function

    ''' <summary>
    ''' Clears R and re-runs findRN, so both dividers are solved when N is 0, or only R when N is
    ''' fixed. On success the chosen R and N are appended to msgStr, together with Fref / R as an
    ''' alternative reference. With R at 0, the nested findRN never reaches a branch that calls back
    ''' here.
    ''' </summary>
    Private Function iterateFindRN(ByRef Fref As Double, ByRef Fvco As Double, ByRef R As UInt32, ByRef N As UInt32, ByVal P_M_RAO As Double, ByVal forceR1 As Boolean, ByRef msgStr As String) As Boolean

        ' Now search for R and N solutions available with R free.
        Dim Nfind As Boolean = N > 0

        R = 0
        Dim Fail As Boolean = findRN(Fref, Fvco, R, N, P_M_RAO, forceR1, msgStr)

        If Not Fail Then
            msgStr &= StrDup(2, vbCrLf) & "Best solution found is R = " & Format(R) & ", N = " & Format(N) & "."
            msgStr &= StrDup(2, vbCrLf) & "Use an external Fref divide = " & Format(R) & " or set" & vbCrLf & "Fref = " & Format(Fref / R, "###.####") & " MHz."
        End If

        Return Fail
    End Function

    ''' <summary>
    ''' Uses trial division up to num, so the list includes 1 and num. For example, 12 gives 1, 2,
    ''' 3, 4, 6, 12, and a descending request gives the reverse. Any num of 1 or less gives just
    ''' {1}.
    ''' </summary>
    Private Function factors(ByVal num As Integer, Optional ByVal ascending As Boolean = True) As List(Of Integer)
        ' All factors of the integer input (num) are returned in a list.
        Dim factors_list As New List(Of Integer)
        Dim i As Integer

        If num > 1 Then
            If ascending Then
                factors_list.Add(1)
                For i = 2 To num
                    If num Mod i = 0 Then factors_list.Add(i)
                Next
            Else
                For i = num To 2 Step -1
                    If num Mod i = 0 Then factors_list.Add(i)
                Next
                factors_list.Add(1)
            End If
        Else
            factors_list.Add(1)
        End If

        Return factors_list
    End Function

    ''' <summary>
    ''' Shows a message box and returns nothing. R &lt;= 0 reports the Fstep range reachable with R
    ''' from 63 to 1: Fref 25 gives 396.8 kHz to 25.000 MHz. Otherwise a message appears only when
    ''' FstepErr is positive, and it shows that error in kHz.
    ''' </summary>
    Private Sub displayRError(ByRef Fref As Double, ByRef Fpfd As Double, ByRef Fstep As Double, ByRef FstepErr As Double, ByRef R As Int32)

        ' Bad argument value case: Fstep target = 0, thus R is an invalid 0 value
        Dim message As String

        If R <= 0 Then

            message = "Solution for R not found (R = " & Format(0 - R) & " not allowed)." & StrDup(2, vbCrLf) & _
                "Try manually setting N." & StrDup(2, vbCrLf) & _
                "Valid Fstep values with current N are from " & vbCrLf & _
                Format(1000 * Fref / 63, "####0.0' kHz to '") & Format(Fref / 1, "##0.000' MHz'")
            MsgBox(message)

        Else

            If FstepErr > 0 Then
                ' Approximation used for R solution due to error in divided down input frequency.
                ' Fstep error - Display error message.
                message = "Exact solution for Fstep not found." & StrDup(2, vbCrLf) & _
                    "Solution with smallest error used (Fstep Error = " & Format(1000 * FstepErr, "0.000 'kHz'") & ")."

                MsgBox(message)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Rounds Ftarg / Fpfd to the nearest integer, so 4000 / 25 gives 160. When oobTest flags the
    ''' result against the NDMIN/NDMAX bounds for RAO, it shows a message box and returns -1
    ''' instead.
    ''' </summary>
    Private Function findN(ByVal Ftarg As Double, ByVal Fpfd As Double, ByVal RAO As Byte) As Int32
        ' enables precision by helping to round before converting Nint from double to integer

        ' Calculation of channel integer divider

        Dim Nint As Int32

        Nint = CInt(Int(Ftarg / Fpfd + 0.5))

        ' NDMIN < Nint < NDMAX
        If oobTest(Nint, dC.NDMIN(RAO), dC.NDMAX(RAO)) Then
            Dim message As String
            ' BAD ARGUMENT VALUE
            message = "Solution for N not found (N = " & Format(Nint) & " not allowed)." & StrDup(2, vbCrLf) & _
            "Try manually setting R."

            MsgBox(message)

            Nint = -1
        End If

        Return Nint
    End Function

End Class
