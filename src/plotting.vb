' Computes phase-locked-loop responses and noise and draws them on a WinForms Chart: open- and
' closed-loop transfer functions, reference, VCO and per-output phase noise with jitter, output
' timing traces, and a search for where divided reference noise crosses VCO noise. Each plot
' routine reads settingsClass and builds 1/N, phase-detector gain and loop-filter functions with
' plotFuncs, complex, xFunc and filtFunc. It then lays out the x grid with genXVals, fills the y
' series and titles, and hands the plotData to initFreqPlot or initTimePlot. genXVals must run
' first because changing plotData's counts reallocates its arrays. xFunc.eval results and
' interpPoints' search position are shared state that later calls overwrite.
Option Explicit On

Imports System.Windows.Forms.DataVisualization.Charting

Public Module plotting

    ''' <summary>
    ''' Amplitude ratio to dB as 20·log10: 10 gives 20 and 0.5 gives about −6.02. Zero returns −200
    ''' instead of reaching Log10, so a zero magnitude still maps to a finite value the frequency
    ''' plots can draw.
    ''' </summary>
    Function dB20(ByVal value As Double) As Double
        'converts a value to dB  20log(value)
        If value = 0 Then Return (-200)
        Return (20 * Math.Log10(value))
    End Function

    ''' <summary>
    ''' Power ratio to dB as 10·log10, used for noise powers in dBc/Hz; 1e-10 gives −100.
    ''' </summary>
    Function dB10(ByVal value As Double) As Double
        'converts a value to dB  10log(value)
        Dim out As Double
        out = 10 * Math.Log10(value)
        Return (out)
    End Function

    ''' <summary>
    ''' Inverse of dB10: a dB power back to a linear ratio, so −100 gives 1e-10 and 3 gives about 2.
    ''' </summary>
    Function aLog10(ByVal value As Double) As Double
        aLog10 = Math.Pow(10.0, value / 10.0)
    End Function

    ''' <summary>
    ''' Inverse of dB20 for amplitude ratios: 20 gives 10 and −6.02 gives about 0.5.
    ''' </summary>
    Function aLog20(ByVal value As Double) As Double
        aLog20 = Math.Pow(10.0, value / 20.0)
    End Function

    ''' <summary>
    ''' Adds two dB powers in the linear domain. Two −100 values give about −96.99, 3.01 dB up. −100
    ''' and −110 give about −99.59, so the smaller term barely moves the total.
    ''' </summary>
    Function sumPowDB(ByVal dB1 As Double, ByVal dB2 As Double) As Double
        'Sum two powers (in dB) and return the result in dB
        sumPowDB = dB10(aLog10(dB1) + aLog10(dB2))
    End Function

    ''' <summary>
    ''' Plots loop gain in dB and its phase in degrees. genPLLFuncs supplies the divider and
    ''' phase-detector gains, and genLF2VCO_Func supplies the loop filter with VCO gain from the
    ''' selected filter type's parameters. genOloopLF2VCOPoints multiplies them at each frequency.
    ''' GraphStart is scaled by 1000 and GraphStop by 1,000,000 to give the Hz range of the grid.
    ''' </summary>
    Public Sub plotOpenLoop(ByRef plotChart As Chart, ByRef settings As settingsClass)
        '
        Dim plotFuncs As New plotFuncs
        Dim plotData As New plotData
        Dim filtFunc = New filtFunc
        Dim PFDx = New complex
        Dim Nx = New complex
        '
        '**** Generate the PLL functions
        plotFuncs.genPLLFuncs(Nx, PFDx, settings)
        '**** Generate the LF function from the Design Lab variables.
        plotFuncs.genLF2VCO_Func(filtFunc, settings.FiltParams(settings.FiltType), settings.CalcKvcoMHzV)
        '
        With settings
            ' Two series because the open-loop plot carries magnitude in series 0 and phase in
            ' series 1. This call must precede point generation since it reallocates every y
            ' array.
            plotFuncs.genXVals(plotData, .GraphStart * 1000, .GraphStop * 1000000, .GraphPoints, .GraphLogX, 2, True)
            '
            'now generate the plot data
            plotFuncs.genOloopLF2VCOPoints(plotData, PFDx, filtFunc, Nx, .FiltType)
            '
            'load the titles array to display on plot
            With plotData
                ' titles(0) becomes the chart title, titles(1) the y-axis title, titles(2) the
                ' frequency annotation and titles(3) the statistics box. initFreqPlot hides an
                ' annotation whose title is empty, so the statistics box stays hidden here.
                .titles(0) = "  Open Loop Transfer Function  "
                .titles(1) = "  ( dB , degrees )  "
                ' The "###0.0" format keeps one decimal, so 2500 is shown as "2500.0 MHz".
                .titles(2) = Format(settings.CalcFvcoMHz, "###0.0") & " MHz"
                .titles(3) = ""
                .seriesNames(0) = "Mag"
                .seriesNames(1) = "Phase"
            End With
            '
            'NOW - plot the data
            initFreqPlot(plotChart, settings, plotData, 3)
            '
        End With
        '
    End Sub
    ''' <summary>
    ''' Plots the closed-loop magnitude normalised by the divider, so it tends to 0 dB where the
    ''' loop gain is large (see genCloopLF2VCOPoints). It builds the same loop functions as
    ''' plotOpenLoop but needs one series. It passes plot type 4, which initFreqPlot treats like any
    ''' type other than 2.
    ''' </summary>
    Public Sub plotClosedLoop(ByRef plotChart As Chart, ByRef settings As settingsClass)
        '
        Dim plotFuncs As New plotFuncs
        Dim plotData As New plotData
        Dim filtFunc = New filtFunc
        Dim PFDx = New complex
        Dim Nx = New complex
        '
        '**** Generate the PLL functions
        plotFuncs.genPLLFuncs(Nx, PFDx, settings)
        '**** Generate the LF function from the Design Lab variables.
        plotFuncs.genLF2VCO_Func(filtFunc, settings.FiltParams(settings.FiltType), settings.CalcKvcoMHzV)
        '
        With settings
            ' One series only: the closed-loop magnitude is written to series 0 in dB.
            plotFuncs.genXVals(plotData, .GraphStart * 1000, .GraphStop * 1000000, .GraphPoints, .GraphLogX, 1, True)
            '
            'now generate the plot data
            plotFuncs.genCloopLF2VCOPoints(plotData, PFDx, filtFunc, Nx, True, 0)
            '
            'load the titles array to display on plot
            With plotData
                .titles(0) = "  Closed Loop Transfer Function  "
                .titles(1) = "  ( dB )  "
                .titles(2) = Format(settings.CalcFvcoMHz, "###0.0") & " MHz"
                .titles(3) = ""
                .seriesNames(0) = "Mag"
            End With
            '
            'NOW - plot the data
            initFreqPlot(plotChart, settings, plotData, 4)
            '
        End With
        '
    End Sub
    ''' <summary>
    ''' Builds the reference-source phase-noise curve on the configured grid. With paintChart True
    ''' it draws the chart and returns Nothing. With False the chart is untouched and the filled
    ''' plotData is returned for the caller to reuse.
    ''' </summary>
    Public Function plotRefNoise(ByRef plotChart As Chart, ByRef settings As settingsClass, Optional ByVal paintChart As Boolean = True) As plotData
        '
        Dim plotFuncs As New plotFuncs
        Dim plotData As New plotData
        '
        With settings
            plotFuncs.genXVals(plotData, .GraphStart * 1000, .GraphStop * 1000000, .GraphPoints, .GraphLogX, 1, True)
            'use the imported reference noise if selected, else the noise model
            If settings.UseRefNoise Then
                ' Imported data: series 0 is read off settings.RefNoise by log-frequency
                ' interpolation with no dB offset. The final 0 adds no extra power because
                ' interpYNoise only adds a term for negative levels.
                plotFuncs.interpYNoise(plotData, settings.RefNoise, 0, 0, 0)
            Else
                ' Model data: LmDBc at LmOffsetKHz sets the 1/f² term, Freq1fKHz is where the 1/f³
                ' term equals it, and LmFloorDBc is the flat floor. Both kHz inputs are scaled by
                ' 1000 to Hz for genYNoise.
                plotFuncs.genYNoise(plotData, .REFparams.LmDBc, .REFparams.LmOffsetKHz * 1000, .REFparams.Freq1fKHz * 1000, .REFparams.LmFloorDBc, 0)
            End If
            '
            'load the titles array to display on plot
            With plotData
                .titles(0) = "  Reference Source Phase Noise  "
                .titles(1) = "  ( dBc / Hz )  "  'relative to the carrier
                .titles(2) = Format(settings.FrefMHz, "###0.0") & " MHz"
                .titles(3) = ""
                .seriesNames(0) = "Ref @ Fref"
            End With
            '
            'NOW - plot the data
            If paintChart Then
                initFreqPlot(plotChart, settings, plotData, 0)
                Return (Nothing)
            Else
                Return (plotData)
            End If
        End With
        '
    End Function 'end plotRefNoise
    ''' <summary>
    ''' Same flow as plotRefNoise for the VCO. The level comes from settings.CalcVCOLm, while the
    ''' offset, 1/f corner and floor come from the part that PartIndex selects in VCOparamsA.
    ''' paintChart again chooses between drawing, which returns Nothing, and returning the data.
    ''' </summary>
    Public Function plotVCONoise(ByRef plotChart As Chart, ByRef settings As settingsClass, Optional ByVal paintChart As Boolean = True) As plotData
        '
        Dim plotFuncs As New plotFuncs
        Dim plotData As New plotData
        '
        With settings
            'First go get the VCO phase noise value (LmNorm)
            Dim vcoLm As Double = .CalcVCOLm()
            'Second, plot the data
            plotFuncs.genXVals(plotData, .GraphStart * 1000, .GraphStop * 1000000, .GraphPoints, .GraphLogX, 1, True)
            'Plot VCO
            With .VCOparamsA(.PartIndex)
                ' vcoLm replaces the part's own level, so the curve passes through vcoLm at
                ' LmOffsetKHz·1000 Hz. For example, −100 dBc/Hz at 10 kHz gives about −120 at 100
                ' kHz where the 1/f² term dominates.
                plotFuncs.genYNoise(plotData, vcoLm, .LmOffsetKHz * 1000, .Freq1fKHz * 1000, .LmFloorDBc, 0)
            End With
            '
            'now load the titles array to display on plot
            With plotData
                .titles(0) = "  VCO Phase Noise  "
                .titles(1) = "  ( dBc / Hz )  "  'relative to the carrier
                .titles(2) = Format(settings.CalcFvcoMHz, "###0.0") & " MHz"
                .titles(3) = ""
                .seriesNames(0) = "VCO @ Fvco"
            End With
            '
            'NOW - plot the data
            If paintChart Then
                initFreqPlot(plotChart, settings, plotData, 1)
                Return (Nothing)
            Else
                Return (plotData)
            End If
        End With
        '
    End Function 'end plotVCONoise
    ''' <summary>
    ''' Plots the noise at each of five outputs together with the VCO and reference contributions,
    ''' and builds a jitter summary. Seven series are laid out: 0–4 for OUT0–OUT4, 5 for the VCO
    ''' model and 6 for the reference. Series 5 and 6 must be filled before genNoiseCloopPoints
    ''' runs, because it reads both as open-loop inputs. It then replaces series 6 with the
    ''' reference after the closed loop, writes the five output curves and returns each output's
    ''' integrated linear noise in Vn2sum.
    ''' </summary>
    Public Function plotTotalNoise(ByRef plotChart As Chart, ByRef settings As settingsClass, Optional ByVal paintChart As Boolean = True) As plotData
        '
        Dim plotFuncs As New plotFuncs
        Dim plotData As New plotData
        Dim lfFunc As New xFunc
        Dim filtFunc = New filtFunc
        Dim PFDx = New complex
        Dim Nx = New complex
        Dim Fpfd As Double
        Dim Kvco As Double
        Dim vcoLm As Double
        Dim Vn2sum(4) As Double
        Dim MvalArray(4) As Integer
        Dim LmOutFloor(4) As Double
        '
        '**** Generate the PLL functions
        plotFuncs.genPLLFuncs(Nx, PFDx, settings)
        '**** Generate the LF function from the Design Lab variables.
        plotFuncs.genLF2VCO_Func(filtFunc, settings.FiltParams(settings.FiltType), settings.CalcKvcoMHzV)
        '
        Dim output As String
        Dim np As Short
        Dim Jitter As Double
        With settings
            '**** First, plot the total
            Fpfd = CDbl(.CalcFpfdMHz * 1000000)
            Kvco = .CalcKvcoMHzV * 1000000
            vcoLm = .CalcVCOLm()
            ' Seven series; genXVals discards any y data, so the reference and VCO curves are
            ' written only after it.
            plotFuncs.genXVals(plotData, .GraphStart * 1000, .GraphStop * 1000000, .GraphPoints, .GraphLogX, 7, True)
            'Plot Ref
            If settings.UseRefNoise Then
                ' The reference goes into series 6, the slot genNoiseCloopPoints reads as its
                ' reference input.
                plotFuncs.interpYNoise(plotData, settings.RefNoise, 6, 0, 0)
            Else
                plotFuncs.genYNoise(plotData, .REFparams.LmDBc, .REFparams.LmOffsetKHz * 1000, .REFparams.Freq1fKHz * 1000, .REFparams.LmFloorDBc, 6)
            End If
            'Plot VCO
            With .VCOparamsA(.PartIndex)
                ' The VCO curve goes into series 5, the slot genNoiseCloopPoints reads as
                ' open-loop VCO noise.
                plotFuncs.genYNoise(plotData, vcoLm, .LmOffsetKHz * 1000, .Freq1fKHz * 1000, .LmFloorDBc, 5)
            End With
            'now generate the plot data for the outputs
            For np = 0 To 4 'loop thru all five outputs
                ' Mcount(np) is used as the output divide M, and the output noise is divided by M
                ' squared, so it must be nonzero.
                MvalArray(np) = CInt(.Mcount(np))
                ' CalcOutLm gives each output its own floor in dBc/Hz. genNoiseCloopPoints adds it
                ' so that it appears unchanged after that output's divide.
                LmOutFloor(np) = .CalcOutLm(np)
            Next
            ' R lets the reference be lowered by 10·log10(R) dB before the loop. Pcount squared
            ' divides the VCO-referred total, and LmNorm and LmNorm1f set the flat and 1/f
            ' phase-detector noise.
            plotFuncs.genNoiseCloopPoints(plotData, PFDx, filtFunc, Nx, .RAO, MvalArray, .Pcount, CInt(.R), Fpfd, Vn2sum, .LmNorm, .LmNorm1f, LmOutFloor)
            '
            'this section calculates and displays each output's jitter
            output = ""
            For np = 0 To 4 'loop thru all five outputs
                ' Jitter is listed only for outputs with a positive integral that are enabled for
                ' plotting and not powered down; the others are left out of the summary text.
                If Vn2sum(np) > 0 And .OutputPlotEn(np) And Not .MpoweredDown(np) Then
                    Vn2sum(np) = Math.Sqrt(2 * Vn2sum(np)) 'integrated SSB noise to rms phase (rad)
                    ' Vn2sum now holds rms phase in radians, the single-sideband integral having
                    ' been doubled before the root. Dividing by 2π·Fout, with Fout in MHz times
                    ' 1e-6, yields picoseconds: 1e-3 rad at 100 MHz gives 1e-3 / 6.283e-4 ≈ 1.592
                    ' ps.
                    Jitter = Vn2sum(np) / CDbl(6.28318530717959D * .CalcFoutMHz(np) * 0.000001D)
                    output = output & "OUT" & Format(np, "") & ": "
                    output = output & Format(Jitter, "###0.000") & " ps" & vbCrLf
                End If
            Next
        End With
        'load the titles array to display on plot
        With plotData
            .titles(0) = "  Output Phase Noise Summary  "
            .titles(1) = "  ( dBc / Hz )  "  'relative to the carrier
            ' The trailing line break puts the frequency on its own line above the jitter lines
            ' carried by titles(3).
            .titles(2) = Format(settings.CalcFvcoMHz, "###0.0") & " MHz" & vbCrLf
            .titles(3) = output
            For np = 0 To 4
                .seriesNames(np) = "OUT" & Format(np, "")
            Next
            .seriesNames(5) = "VCO @ Fvco"
            ' Series 6 is labelled at Fvco because genNoiseCloopPoints has replaced the raw
            ' reference curve with its closed-loop value, taken before the Pcount and M divisions.
            .seriesNames(6) = "Ref @ Fvco"
        End With
        '
        'NOW - plot the data
        If paintChart Then
            initFreqPlot(plotChart, settings, plotData, 2)
            Return (Nothing)
        Else
            Return (plotData)
        End If
        '
    End Function 'end plotTotalNoise

    ''' <summary>
    ''' Draws the output waveforms as stacked two-level traces on a time axis, adding REF and
    ''' possibly SYNC traces when RAO is 1, then writes the SYNC notes into plotText. Each trace
    ''' occupies its own y band (see plotData.dYMin). State lengths and delays are counted in x
    ''' points scaled by tscale, which is Pcount. With no active output it shows a message and
    ''' returns without plotting.
    ''' </summary>
    Public Sub plotTime(ByRef plotChart As Chart, ByRef plotText As RichTextBox, ByRef settings As settingsClass, Optional ByVal paintChart As Boolean = True)
        '
        Dim plotFuncs As New plotFuncs
        Dim plotData As New plotData
        Dim locked As Boolean = True
        Dim y As Short
        '
        Dim syncFont As Font
        Dim noSyncFont As Font
        With plotChart.ChartAreas(0).AxisY.LabelStyle.Font
            syncFont = New Font(.Name, 9, FontStyle.Bold, GraphicsUnit.Point)
            noSyncFont = New Font(.Name, 8, FontStyle.Bold, GraphicsUnit.Point)
        End With
        Dim syncColor As Color = Color.Maroon
        Dim noSyncColor As Color = syncColor
        Dim syncDash As ChartDashStyle = ChartDashStyle.Solid
        Dim noSyncDash As ChartDashStyle = ChartDashStyle.Dash
        '
        Dim tscale As Double
        Dim Adiv As Integer
        Dim Rdiv As Integer
        Dim outSynCount As Short
        Dim refMcount As Integer
        Dim refAcount As Integer
        Dim ThighCount As Integer
        Dim refDelay As Integer
        Dim Rx As Integer
        Dim refSquiggle As Boolean
        Dim syncSquiggle As Boolean
        With settings
            '
            'Load the general series y offset and separations
            plotData.dTickScale = 0.5 / CDbl(.CalcFvcoMHz) * 1000
            ' One x point spans 0.5·1000/CalcFvcoMHz on the ns axis, so 2500 MHz gives 0.2. d0Tick
            ' = 2 makes point 2 the time origin, so the first two points fall below zero. These
            ' fields must be set before genXVals, which reads them when freqPoints is False.
            plotData.d0Tick = +2
            ' Bands of height 1 spaced 0.5 apart: trace 0 spans y 0–1, trace 1 spans 1.5–2.5,
            ' trace 2 spans 3–4.
            plotData.dYoffset = 0
            plotData.dYScale = 1
            plotData.dYseparation = +0.5
            '
            tscale = .Pcount
            Adiv = 0
            Rdiv = 0
            outSynCount = 0
            ' Active outputs are those neither powered down nor flagged M_Lock. Adiv becomes their
            ' largest Mcount, and Rdiv the largest DLY among the sync-enabled ones. Both size the
            ' time window, and outSynCount counts the traces.
            For y = 0 To 4 'loop thru all five outputs
                If Not (.MpoweredDown(y) Or .M_Lock(y)) Then
                    If .Mcount(y) > Adiv Then Adiv = CInt(.Mcount(y))
                    If .SyncEn(y) > 0 And .DLY(y) > Rdiv Then Rdiv = .DLY(y)
                    outSynCount += 1
                End If
            Next y
            'now need to figure out the number of output squiggles - all not powered down
            If outSynCount = 0 Then
                MsgBox("All outputs powered down." & vbCrLf & vbCrLf & "Nothing to plot.")
                Exit Sub
            End If
            ' With RAO = 1 a REF trace is added, plus a SYNC trace when SR or SN is 1. refDelay
            ' and Rx are then added to the delay of every synced output except OUT0. Otherwise
            ' both stay zero.
            If .RAO = 1 Then
                refSquiggle = True
                outSynCount += 1
                ' This is the REF state length in points, split into floor and ceiling when it is
                ' fractional: tscale 2, N 50, Mcount(0) 4 and R 1 give 400.
                Dim refRmax As Double = tscale * .N * .Mcount(0) / .R
                refMcount = CInt(Math.Floor(refRmax))
                refAcount = CInt(Math.Ceiling(refRmax))
                refDelay = 0
                ' Rx is 18·tscale points, for example 36 when tscale is 2.
                Rx = CInt(18 * tscale)
                ' The variable is reused: from here on it is 2 · tscale · N · Mcount(0), which becomes
                ' refDelay when a SYNC trace is drawn.
                refRmax = 2 * tscale * .N * .Mcount(0) 'converted to ref periods
                If .SR = 1 Or .SN = 1 Then 'syn preceding ref rise
                    syncSquiggle = True
                    outSynCount += 1
                    refDelay = CInt(refDelay + refRmax)
                    ' ThighCount is the smallest multiple of R not below 1000·FrefMHz, plus one,
                    ' so FrefMHz 100 and R 3 give 100,003. It appears in the title only when R is
                    ' not 1.
                    ThighCount = CInt(.R * Math.Ceiling(CDbl(1000 * .FrefMHz) / .R) + 1)
                End If
            Else
                refSquiggle = False
                syncSquiggle = False
                refDelay = 0
                Rx = 0
            End If
            '
            'Now generate the plot data
            plotFuncs.genXVals(plotData, 0, 1, CInt(Math.Ceiling(2 * (tscale * (2.5 * Adiv + Rdiv) + refDelay + Rx))), .GraphLogX, outSynCount, False)
        End With 'settings
        'NOTE: values less than 0 get clipped and don't plot
        'loop thru the series elements, and populate
        Dim AO As Short = 0
        ' The grid built above has ceil(2·(tscale·(2.5·Adiv + Rdiv) + refDelay + Rx)) points, and
        ' stopX is ignored in time mode. tscale 2, Adiv 4, Rdiv 0 and no REF give 40 points.
        ' Adding a SYNC trace to the REF example (refDelay 800, Rx 36) gives 1712.
        Dim state0Count As Integer
        Dim state1Count As Integer
        '
        For y = 4 To 0 Step -1 'loop thru the 5 outputs
            ' Outputs are walked from 4 down to 0, so the highest-numbered active output takes
            ' band 0 at the bottom. AO counts the bands used and indexes both the y series and its
            ' legend entries.
            If Not (settings.MpoweredDown(y) Or settings.M_Lock(y)) Then
                If settings.M(y) = 0 Then
                    ' For M = 0 the state lengths depend on P. P = 1 and P = 3 split tscale into
                    ' floor and ceiling in opposite order, and any other P uses tscale · Mcount(y) for
                    ' both states.
                    Select Case settings.P
                        Case 1
                            ' For tscale 2.5 with P = 1 the low state lasts 2 points and the high
                            ' state 3; P = 3 swaps them.
                            state0Count = CInt(Math.Floor(tscale))
                            state1Count = CInt(Math.Ceiling(tscale))
                        Case 3
                            state0Count = CInt(Math.Ceiling(tscale))
                            state1Count = CInt(Math.Floor(tscale))
                        Case Else 'P=2 even
                            state0Count = CInt(tscale * settings.Mcount(y))
                            state1Count = state0Count
                    End Select
                Else 'M > 0
                    state0Count = CInt(tscale * settings.Mcount(y))
                    state1Count = state0Count
                End If
                ' OUT0 under a REF trace, and any output without SYNC, start at time zero; the
                ' others receive tscale·DLY + refDelay + Rx. genYsquiggle moves the first edge by
                ' twice the delay in points.
                If (y = 0 And refSquiggle) Or settings.SyncEn(y) = 0 Then
                    plotFuncs.genYsquiggle(plotData, settings.OINV(y) = 1, CShort(state0Count), CShort(state1Count), 0, AO)
                Else
                    plotFuncs.genYsquiggle(plotData, settings.OINV(y) = 1, CShort(state0Count), CShort(state1Count), CShort(CShort(tscale * settings.DLY(y)) + refDelay + Rx), AO)
                End If
                With plotData
                    .seriesNames(AO) = "OUT" & Format(y, "")
                    ' Synced traces use the 9-point font and a solid line. Unsynced ones get a
                    ' second legend line, the 8-point font and dashes, in the same colour.
                    If settings.SyncEn(y) > 0 Or (y = 0 And refSquiggle) Then
                        .seriesFonts(AO) = syncFont
                        .seriesColors(AO) = syncColor
                        .seriesDashStyle(AO) = syncDash
                    Else
                        .seriesNames(AO) &= vbCrLf & "NOT SYNCd"
                        .seriesFonts(AO) = noSyncFont
                        .seriesColors(AO) = noSyncColor
                        .seriesDashStyle(AO) = noSyncDash
                    End If
                    AO += 1
                End With
            End If
        Next y
        'add the ref squiggle to the last output series
        With plotData
            If refSquiggle Then
                ' REF takes the next free band with no delay. Its low state lasts the floor and
                ' its high state the ceiling of tscale·N·Mcount(0)/R.
                plotFuncs.genYsquiggle(plotData, False, CShort(refMcount), CShort(refAcount), 0, AO)
                .seriesNames(AO) = "REF"
                .seriesFonts(AO) = syncFont
                .seriesColors(AO) = syncColor
                .seriesDashStyle(AO) = syncDash
            End If
            If syncSquiggle Then
                'add the SYNC pulse
                plotFuncs.genYsquiggle(plotData, True, 32767, 32767, CShort(Math.Floor(0.28 * refDelay)), CShort(AO + 1))
                .seriesNames(AO + 1) = "SYNC"
                .seriesFonts(AO + 1) = syncFont
                .seriesColors(AO + 1) = syncColor
                .seriesDashStyle(AO + 1) = syncDash
            End If
        End With
        'load the titles array to display on plot
        Dim syncLegend As String = ""
        With plotData
            .titles(0) = "SYNC Pin"
            ' titles(0) becomes the bold header in plotText and titles(1) the note under it.
            ' Without a SYNC trace the note gives Thigh >= 1ms; with one, it states the REF
            ' alignment and which Thigh applies.
            If syncSquiggle = False Then
                .titles(1) = "Timing not critical." & vbCrLf & "Thigh >= 1ms."
            ElseIf syncSquiggle = locked Then 'only show the squiggle if locked
                .titles(1) = "Aligned to REF." & vbCrLf
                If settings.R = 1 Then
                    .titles(1) &= "Thigh >= 1ms."
                Else
                    .titles(1) &= "Shown for Thigh = " & Format(ThighCount, "###,###,###") & " REF rising edges."
                End If
            End If
        End With
        '
        'NOW - plot the data
        If paintChart Then
            ' With paintChart False nothing is drawn and the generated data is discarded.
            initTimePlot(plotChart, plotText, settings, plotData, 2)
        End If
        '
    End Sub


    ''' <summary>
    ''' Returns, in kHz, the first grid frequency where the reference-side noise, lowered by R and
    ''' raised by ptY11dB, rises above the VCO noise. It returns −1 when that never happens. Series
    ''' 0 holds the reference with the phase-detector in-band level merged in, and series 1 holds
    ''' the VCO model. Both use a fixed grid from 10 Hz to 100 MHz.
    ''' </summary>
    Public Function findOptNoiseBWkHz(ByRef settings As settingsClass, ByRef protoFiltParams() As filtSettings) As Double
        Dim plotFuncs As New plotFuncs
        Dim plotData As New plotData
        Dim xVals As New xFunc  'contains the freq range coeffs
        Dim lfFunc As New xFunc
        Dim PFDx = New complex
        Dim Nx = New complex
        Dim Fpfd As Double
        Dim FpfdDiv As Double
        Dim XdB As Double
        Dim xTot As Double
        Dim vcoLm As Double
        Dim RdB As Double
        Dim ptY11dB As Double
        Dim pVCO As Double
        Dim optNoiseBW As Double
        '
        '**** Generate the PLL functions
        plotFuncs.genPLLFuncs(Nx, PFDx, settings)
        'Initialize the optimum noise BW indicator
        optNoiseBW = 0
        With settings
            vcoLm = .CalcVCOLm()
            Fpfd = CDbl(.CalcFpfdMHz * 1000000)
            FpfdDiv = Fpfd / 10000
            ' XdB is LmNorm plus 10·log10(Fpfd), so −220 with 100 MHz gives −140 dBc/Hz. RdB is
            ' 10·log10(R), the drop applied to the reference.
            XdB = .LmNorm + dB10(Fpfd) 'the in-band noise from the phase detector
            RdB = dB10(.R)
            ' ptY11dB is 20log N minus 2.2 dB, plus 20log(Mcount(0) · Pcount) when RAO = 1.
            ptY11dB = dB20(.N) - 2.2
            If .RAO = 1 Then
                ' With N 50 the base is about 31.78 dB. RAO = 1 with Mcount(0) 4 and Pcount 2 adds
                ' about 18.06 dB.
                ptY11dB += dB20(.Mcount(0) * .Pcount) 'operates on output signal
            End If
            ' xTot merges the reference floor after the R reduction with XdB as powers. It then
            ' serves as the floor of the reference model, so the phase-detector level is part of
            ' series 0 too.
            xTot = sumPowDB(.REFparams.LmFloorDBc - RdB, XdB)
            ' 561 log-spaced points over 7 decades give 80 points per decade. Three series are
            ' allocated, and 0 and 1 are filled.
            plotFuncs.genXVals(plotData, 10, 100000000, 561, True, 3, True)
            'use the imported reference noise if selected, else the noise model
            If settings.UseRefNoise Then
                ' Imported reference data is shifted down by RdB, and XdB is power-added;
                ' interpYNoise adds it only because XdB is negative.
                plotFuncs.interpYNoise(plotData, settings.RefNoise, 0, -RdB, XdB)
            Else
                plotFuncs.genYNoise(plotData, .REFparams.LmDBc - RdB, .REFparams.LmOffsetKHz * 1000, .REFparams.Freq1fKHz * 1000, xTot, 0)
            End If
            With .VCOparamsA(.PartIndex)
                pVCO = -200
                plotFuncs.genYNoise(plotData, vcoLm, .LmOffsetKHz * 1000, .Freq1fKHz * 1000, .LmFloorDBc, 1)
            End With
        End With
        '
        With plotData
            Dim p As Integer
            For p = 0 To .numPoints - 1
                If optNoiseBW = 0 Then
                    ' Every x is at least 10 Hz, so a match always makes optNoiseBW nonzero. That
                    ' stops later updates, keeping the first crossing, and keeps the result apart
                    ' from the −1 return.
                    If .yVals(0)(p) + ptY11dB > .yVals(1)(p) Then
                        optNoiseBW = .xVals(p) / 1000      'search for intersection of ref and VCO curves
                    End If
                End If
            Next p
        End With
        If optNoiseBW = 0 Then
            Return -1
        End If
        My.Forms.Form51.stringRound(optNoiseBW, 3, False, True, False)
        Return optNoiseBW
    End Function 'end findOptNoiseBWkHz

    ''' <summary>
    ''' Searches for a shift fono, in grid points, between seriesCL and seriesResponse and turns it
    ''' into a frequency fo·10^(−fono/ptsDec). Each pass compares the response at every point k with
    ''' seriesCL at k + fono, clamped to the grid, plus marginDB. The search starts one step above
    ''' −ptsDec·log10(fpfd/fo/10) and repeats while some point still exceeds, up to a shift of zero.
    ''' For example, ptsDec 80, fpfd 1e8 and fo 1e3 start near −320; stopping at −240 gives 1 MHz.
    ''' </summary>
    Private Function findFnBW( _
    ByRef plotData As plotData, _
    ByVal ptsDec As Integer, _
    ByVal seriesCL As Integer, _
    ByVal seriesResponse As Integer, _
    ByVal fo As Double, _
    ByVal fpfd As Double, _
    Optional ByVal marginDB As Double = 5) _
    As Double
        Dim fono As Integer
        Dim ok As Boolean
        Dim xOffset As Integer
        Dim AO_idx As Integer
        Dim CL_idx As Integer
        Dim ORval As Double
        Dim CLval As Double
        'Estimate fno based on rule 6 dB / octave
        fono = -CInt(ptsDec * Math.Log10(fpfd / fo / 10))
        'Search for -5 dB crossing point.
        Do
            fono += 1
            ok = False
            With plotData
                For AO_idx = 0 To .numPoints - 1 'first point
                    'Shift the two curves so the start OK
                    CL_idx = AO_idx + fono
                    If CL_idx < 0 Then
                        CL_idx = 0
                    ElseIf CL_idx > .numPoints - 1 Then
                        CL_idx = .numPoints - 1
                    End If
                    ORval = .yVals(seriesResponse)(AO_idx)
                    CLval = .yVals(seriesCL)(CL_idx) + marginDB
                    If CLval > ORval Then
                        ok = True
                        Exit For
                    End If
                Next AO_idx
            End With
        Loop While ok = True And fono < 0
        'convert from decades to linear
        findFnBW = CDbl(10 ^ (-fono / ptsDec) * fo)
    End Function 'end findFnBW

    ''' <summary>
    ''' Binds plotData to the chart as stacked digital traces and writes the notes into plotText.
    ''' Chart series below numSeries get points, colour, dash style and legend text; the rest are
    ''' cleared and hidden, so the chart must already hold at least numSeries series. Any exception
    ''' during binding or layout is caught and reported with a single message box.
    ''' </summary>
    Public Sub initTimePlot(ByRef plotChart As Chart, ByRef plotText As RichTextBox, ByRef settings As settingsClass, ByRef plotData As plotData, ByVal plotType As Short)
        Static plotInit As Boolean = False
        '
        Dim AO_idx, i As Short
        '
        Try 'try/catch allows error handling for out of range math problems
            With plotChart
                'loop thru the series and populate
                For i = 0 To CShort(.Series.Count - 1)
                    ' dTickScale is stored on every series as an invariant-culture string because
                    ' sizeXgrid reads it back from series 0 with Val, which always expects a
                    ' period as decimal separator.
                    With .Series(i)
                        'load the dTickScale into series property so it can be used by resizing routine
                        .SetCustomProperty("dTickScale", plotData.dTickScale.ToString(System.Globalization.CultureInfo.InvariantCulture))
                        If i < plotData.numSeries Then
                            .Points.DataBindXY(plotData.xVals, plotData.yVals(i))
                            'Add distinct colors
                            .Color = plotData.seriesColors(i)
                            'Make Dashed line
                            .BorderDashStyle = plotData.seriesDashStyle(i)
                            'add the legend names
                            If plotData.seriesNames(i) <> "" Then
                                .LegendText = plotData.seriesNames(i)
                            Else
                                .LegendText = ""
                            End If
                            .IsVisibleInLegend = True
                        Else
                            .Points.Clear()  'not used, so clear and hide in legend
                            .IsVisibleInLegend = False
                        End If
                    End With
                Next i
                '
                'set the attributes of the Y axis
                With .ChartAreas(0).AxisY
                    ' The y axis runs from the bottom of band 0 to the top of the last band. The
                    ' interval is scale plus separation and the offset is the centre of band 0, so
                    ' gridlines fall at 0.5, 2.0, 3.5 for the plotTime bands. The custom labels
                    ' put each series name across its own band.
                    .Minimum = plotData.dYMin(0)
                    .Maximum = plotData.dYMax(CShort(plotData.numSeries - 1))
                    .Interval = plotData.dYScale + plotData.dYseparation
                    .IntervalOffset = 0.5 * (plotData.dYMin(0) + plotData.dYMax(0))
                    .CustomLabels.Clear()
                    For AO_idx = 0 To CShort(plotData.numSeries - 1) Step 1
                        .CustomLabels.Add(plotData.dYMin(AO_idx), plotData.dYMax(AO_idx), plotData.seriesNames(AO_idx))
                    Next AO_idx
                End With
                ' The X cursor moves in steps of one x point.
                .ChartAreas(0).CursorX.Interval = 1 * plotData.dTickScale
                'Horizontal axis
                With .ChartAreas(0).AxisX
                    ' The x range is exactly the generated grid, so it starts below zero because
                    ' of d0Tick.
                    .Minimum = plotData.xVals(0)
                    .Maximum = plotData.xVals(plotData.numPoints - 1)
                    .Title = " Time (ns) "
                    .TitleFont = New Font(FontFamily.GenericSansSerif, 9, FontStyle.Bold, GraphicsUnit.Point)
                End With
                ' True resets any zoom and starts the tick search from four points per tick.
                sizeXgrid(plotChart, True)  'this is a new chart
                '
                'redraw the plot
                .PerformLayout()
            End With
            '
            'set up the text on the plot
            With plotText
                .AcceptsTab = True
                .Text = ""
                'add and format header text
                If plotData.titles(0) <> "" Then
                    ' The header is formatted by selecting everything written so far, so it has to
                    ' be written before titles(1) is appended.
                    .Text = (plotData.titles(0) & vbCrLf)
                    .Select(0, .TextLength)
                    .SelectionFont = New Font(.Font, FontStyle.Bold Or FontStyle.Underline)
                    .SelectionAlignment = HorizontalAlignment.Center
                End If
                'now add the rest of the text
                If plotData.titles(1) <> "" Then .AppendText(plotData.titles(1))
                '
            End With
            '
        Catch objException As Exception
            ' Handle the error condition.
            MsgBox("Unable to plot.  Data out of range.")
        End Try
        '
    End Sub
    ''' <summary>
    ''' Picks the x grid interval so the visible span holds 6 to 12 ticks, changing it only by
    ''' doubling or halving. Doubling stops at 2^11 times the stored tick scale and halving at 2
    ''' times. The span is the zoomed view width when zoomed, else the full axis range. A new chart
    ''' starts from 4·tickScale; otherwise the current interval is the starting point, so repeated
    ''' calls adjust from the previous result.
    ''' </summary>
    Public Sub sizeXgrid(ByRef plotChart As Chart, Optional ByVal newChart As Boolean = False)
        'used to set the grid tick every N == Fvco/2 = Fref*Pcount
        Dim tickScale As Double = Val(plotChart.Series(0).GetCustomProperty("dTickScale"))
        Dim i As Integer
        Dim newTickInterval As Double
        Dim oldTickInterval As Double
        Dim viewMinimum As Double
        With plotChart.ChartAreas(0).AxisX
            'zoom Reset if performing new plot of time waveforms
            If newChart And .ScaleView.IsZoomed Then .ScaleView.ZoomReset(0)
            If .ScaleView.IsZoomed Then
                With .ScaleView
                    oldTickInterval = .Size
                    viewMinimum = .ViewMinimum
                End With
            Else
                oldTickInterval = .Maximum - .Minimum
                viewMinimum = .Minimum
            End If
            'ensures that we get the same TickInterval even when the IDpad value changes
            If newChart Then
                newTickInterval = 4 * tickScale
            Else
                newTickInterval = .Interval
            End If
            ' For example, tickScale 0.2 and a new span of 342 start at 0.8, about 427 ticks.
            ' Doubling through 1.6, 3.2, 6.4, 12.8 and 25.6 to 51.2 leaves 6.
            i = CInt(Math.Floor(oldTickInterval / newTickInterval))
            'keep the number of ticks between 6 and 12
            If i > 12 Then
                Do While i > 12 And newTickInterval < 2 ^ 11 * tickScale
                    newTickInterval *= 2
                    i = CInt(Math.Floor(oldTickInterval / newTickInterval))
                Loop
            ElseIf i < 6 Then
                Do While i < 6 And newTickInterval > 2 * tickScale
                    newTickInterval /= 2
                    i = CInt(Math.Floor(oldTickInterval / newTickInterval))
                Loop
            End If
            .Interval = newTickInterval
            If viewMinimum < 0 Then
                .IntervalOffset = -viewMinimum
            Else
                .IntervalOffset = 0
            End If
        End With
    End Sub
    '
    Public Sub initFreqPlot(ByRef plotChart As Chart, ByRef settings As settingsClass, ByRef plotData As plotData, ByVal plotType As Short)
        Static freqPlotInit As Boolean = False
        Dim idxSeries As Short
        '
        Try 'try/catch allows error handling for out of range math problems
            ' Binds up to seven series, tracks the data range for autoscaling, then sets the
            ' title, axes and annotations. A series is cleared and hidden when its index is at or
            ' beyond numSeries. For plot type 2 it is also hidden when the output is not enabled
            ' for plotting, or for indices 0–4 when it is powered down. The code expects series
            ' 0–6, a series named "axisX", and annotations statGroup, statFreq and statData.
            With plotChart
                ' Add the data
                Dim maxData As Double = -1000000
                Dim minData As Double = +1000000
                Dim flatten As Boolean
                Dim dpoint As DataPoint
                'load all the series X and Y values in the simulation plot structure
                For idxSeries = 0 To 6
                    With .Series(idxSeries)
                        flatten = False
                        If idxSeries >= plotData.numSeries Then
                            flatten = True
                        ElseIf plotType = 2 Then 'for total noise plots
                            ' For total-noise plots OutputPlotEn is consulted for every index 0–6,
                            ' so the VCO and reference curves can be hidden as well.
                            If Not settings.OutputPlotEn(idxSeries) Then
                                flatten = True
                            ElseIf idxSeries <= 4 AndAlso settings.MpoweredDown(idxSeries) Then
                                'disable plots for powered down outputs
                                flatten = True
                            End If
                        End If
                        If flatten Then
                            .Points.Clear()  'not used, so clear and hide in legend
                            .IsVisibleInLegend = False
                        Else
                            ' DataBindXY replaces the series' points with the whole grid; the
                            ' extremes found next feed the y autoscale.
                            .Points.DataBindXY(plotData.xVals, plotData.yVals(idxSeries))
                            dpoint = .Points.FindMaxByValue
                            If dpoint.YValues(0) > maxData Then
                                maxData = dpoint.YValues(0)
                            End If
                            dpoint = .Points.FindMinByValue
                            If dpoint.YValues(0) < minData Then
                                minData = dpoint.YValues(0)
                            End If
                            'add the legend names
                            If plotData.seriesNames(idxSeries) <> "" Then
                                .LegendText = plotData.seriesNames(idxSeries)
                            Else
                                .LegendText = ""
                            End If
                            .IsVisibleInLegend = True 'make the series visible
                        End If
                    End With
                Next idxSeries
                ' Set the title.
                Dim thisTitle As Title
                ' The title object and the legend are set up only when the chart has no title yet;
                ' later calls just replace the title text.
                If .Titles.Count = 0 Then
                    .Titles.Add("title0")
                    thisTitle = .Titles.Item(0)
                    thisTitle.Font = New Font(FontFamily.GenericSansSerif, 10, FontStyle.Bold, GraphicsUnit.Point)
                    'enables legends box
                    .Legends(0).Enabled = True
                End If
                .Titles(0).Text = plotData.titles(0)
                '
                'set the attributes of the Y axis
                With .ChartAreas(0).AxisY
                    .IsLogarithmic = False
                    If settings.GraphYAuto Then
                        ' Autoscale uses a 20 dB step for spreads of 140 dB or more, 10 dB above
                        ' 80, else 5 dB. The minimum snaps down to a step boundary counted from
                        ' −200, with about half a step of margin, and never goes below −200. The
                        ' maximum adds at least 0.2 step of headroom and one step of range. For
                        ' example, data from −162 to −78 (step 10) gives −170 to −70.
                        Dim spread As Double = maxData - minData
                        If spread >= 140 Then
                            .Interval = 20
                        ElseIf spread > 80 Then
                            .Interval = 10
                        Else
                            .Interval = 5
                        End If
                        .Minimum = (-200.0) + .Interval * Math.Floor(((minData + 200) / .Interval) - 0.5)
                        If .Minimum < -200 Then .Minimum = -200
                        .Maximum = .Minimum + .Interval * Math.Ceiling(((maxData - .Minimum) / .Interval) + 0.2)
                        If .Maximum < .Minimum + .Interval Then .Maximum = .Minimum + .Interval
                    Else
                        .Minimum = settings.GraphYMin
                        .Maximum = settings.GraphYMax
                        ' Manual scale: the interval divides the fixed range into GraphYDivisions
                        ' steps.
                        .Interval = (.Maximum - .Minimum) / settings.GraphYDivisions
                    End If
                    .Title = plotData.titles(1)
                    .TitleFont = New Font(FontFamily.GenericSansSerif, 9, FontStyle.Bold, GraphicsUnit.Point)

                End With
                'Horizontal axis
                Dim logminfreq As Double
                Dim logmaxfreq As Double
                With .ChartAreas(0).AxisX
                    .IsLogarithmic = settings.GraphLogX
                    ' On a log axis the limits round outward to whole decades, so 100 Hz to 20 MHz
                    ' becomes 100 to 100 M. The axisX helper series carries one label per decade,
                    ' written by genLogXLabels.
                    If settings.GraphLogX Then
                        logminfreq = Math.Log10(plotData.xVals(0))
                        logmaxfreq = Math.Log10(plotData.xVals(plotData.numPoints - 1))
                        .Minimum = 10 ^ Math.Floor(logminfreq)
                        .Maximum = 10 ^ Math.Ceiling(logmaxfreq)
                        'Generate the axis labels based on the above
                        genLogXLabels(plotChart.Series("axisX"), .Minimum, .Maximum)
                        plotChart.Series("axisX").Enabled = True
                        .MinorGrid.Enabled = True
                        .MinorGrid.Interval = 1
                    Else
                        ' Linear axis: the helper series is switched off and the limits are the
                        ' exact first and last grid values.
                        plotChart.Series("axisX").Enabled = False
                        .Minimum = plotData.xVals(0)
                        .Maximum = plotData.xVals(plotData.numPoints - 1)
                        .MinorGrid.Enabled = False
                    End If
                    .Title = " Offset Frequency (Hz) "
                    .TitleFont = New Font(FontFamily.GenericSansSerif, 9, FontStyle.Bold, GraphicsUnit.Point)
                End With
                'finally fill in the statistics annotations
                Dim an As TextAnnotation
                Dim ag0 As AnnotationGroup
                ag0 = CType(.Annotations("statGroup"), AnnotationGroup) 'the statGroup includes all the statistic items
                an = CType(.Annotations("statFreq"), TextAnnotation) 'This is the fOut Frequency annotation
                ' The frequency annotation shows titles(2) unless it is empty. The statistics
                ' group, which contains statData, is shown only when titles(3) has text, such as
                ' the jitter lines from plotTotalNoise.
                If plotData.titles(2) <> "" Then
                    an.Visible = True
                    an.Text = plotData.titles(2)
                Else
                    an.Visible = False
                End If
                If plotData.titles(3) <> "" Then
                    ag0.Visible = True
                    an = CType(ag0.Annotations("statData"), TextAnnotation) 'The statData annotation
                    an.Text = plotData.titles(3)
                Else
                    ag0.Visible = False
                End If
                '
                ' redraw the plot
                .PerformLayout()
            End With
            '
        Catch objException As Exception
            ' Handle the error condition.
            MsgBox("Unable to plot.  Data out of range.")
        End Try
        '
    End Sub 'initFreqPlot()
    '
    Public Sub genLogXLabels(ByRef series As Series, ByVal minX As Double, ByVal maxX As Double)
        ' Fills the helper series with one point per decade from minX, each labelled in G, M or k
        ' units. The points sit at y −300, below the −200 lower limit autoscaling uses. numDecades
        ' rounds the decade count and adds one so both ends get a label: 100 to 1e8 gives seven
        ' points labelled 100, 1k, 10k, 100k, 1M, 10M, 100M.
        Dim numDecades As Integer = CInt(Math.Log10(maxX / minX)) + 1
        With series
            .Points.Clear()
            Dim DecadeScale As Integer
            Dim dTick As Double
            Dim tickFreq As Double
            Dim s As String
            For DecadeScale = 0 To numDecades - 1
                dTick = 10 ^ DecadeScale
                tickFreq = dTick * minX
                .Points.AddXY(tickFreq, -300)
                If tickFreq >= 1000000000.0 Then
                    s = Format(tickFreq / 1000000000.0, "#\G")
                ElseIf tickFreq >= 1000000.0 Then
                    s = Format(tickFreq / 1000000.0, "#\M")
                ElseIf tickFreq >= 1000.0 Then
                    s = Format(tickFreq / 1000.0, "#\k")
                Else
                    s = Format(tickFreq, "#")
                End If
                .Points(DecadeScale).AxisLabel = s
            Next DecadeScale
        End With
    End Sub
    '
    <Serializable()> Public Class plotData
        Private pNumPoints As Integer
        Private pNumSeries As Integer
        Public xVals() As Double
        Public yVals()() As Double = {}
        Public seriesNames() As String
        Public seriesFonts() As Drawing.Font
        Public seriesColors() As Drawing.Color
        Public seriesDashStyle() As ChartDashStyle
        Public titles(3) As String
        Public dTickScale As Double 'and d0Tick are to coordinate plots with a common ID axis.
        Public d0Tick As Integer
        ''' <summary>
        ''' dYScale is each band's height, dYseparation the gap between bands and dYoffset the
        ''' bottom of band 0; dYMin and dYMax derive every band's limits from them.
        ''' </summary>
        Public dYScale As Double
        Public dYoffset As Double
        Public dYseparation As Double
        '
        Public Sub New()
            'allocate these variables so there's no problem when no parameters exist upon startup
            pNumPoints = 1
            ' Starting with one point and one series keeps every array allocated, so members can
            ' be read before any plot is generated.
            pNumSeries = 1
            setSeries()
            setPoints()
        End Sub
        '
        Public Sub setPoints()
            ReDim xVals(pNumPoints - 1)
            dimSeries()
        End Sub
        '
        Public Sub setSeries()
            ReDim yVals(pNumSeries - 1)
            ' ReDim leaves the new yVals slots empty, so dimSeries immediately gives each series a
            ' zeroed array of pNumPoints values.
            dimSeries()
            ReDim seriesNames(pNumSeries - 1)
            ReDim seriesFonts(pNumSeries - 1)
            ReDim seriesColors(pNumSeries - 1)
            ReDim seriesDashStyle(pNumSeries - 1)
        End Sub
        '
        Private Sub dimSeries()
            'need to dim for the new points as well
            Dim series As Short
            For series = 0 To CShort(pNumSeries - 1)
                yVals(series) = New Double(pNumPoints - 1) {}
            Next series
        End Sub
        '
        Public Property numPoints() As Integer
            Get
                Return pNumPoints
            End Get
            Set(ByVal Value As Integer)
                pNumPoints = Value
                setPoints()
            End Set
        End Property
        Public Property numSeries() As Integer
            Get
                Return pNumSeries
            End Get
            Set(ByVal Value As Integer)
                pNumSeries = Value
                setSeries()
            End Set
        End Property
        ''' <summary>
        ''' Default property, so plotData(i) also reads dYMin(i). With offset 0, scale 1 and
        ''' separation 0.5, index 2 gives 3 and dYMax(2) gives 4.
        ''' </summary>
        Default Public ReadOnly Property dYMin(ByVal index As Short) As Double
            Get
                Return (dYoffset + index * (dYseparation + dYScale))
            End Get
        End Property
        Public ReadOnly Property dYMax(ByVal index As Short) As Double
            Get
                Return (dYMin(index) + dYScale)
            End Get
        End Property
        ''' <summary>
        ''' Copies srcData into this object, optionally truncated to the given point and series
        ''' counts. An override must not exceed the source's counts, since Array.Copy reads that
        ''' many elements from each source array. Layout fields and titles are copied too. The
        ''' arrays are this object's own, while the Font entries refer to the same objects as the
        ''' source's.
        ''' </summary>
        Public Sub copyData(ByRef srcData As plotData, _
        Optional ByVal numPoints As Short = 0, _
        Optional ByVal numSeries As Short = 0)
            'This copy data routine takes the srcData and copies it into this object
            Dim series As Short
            With srcData
                'set the number of points and series
                If numSeries > 0 Then
                    Me.numSeries = numSeries
                Else
                    Me.numSeries = .numSeries
                End If
                If numPoints > 0 Then
                    Me.numPoints = numPoints
                Else
                    Me.numPoints = .numPoints
                End If
                '
                Me.dTickScale = .dTickScale
                Me.d0Tick = .d0Tick
                Me.dYScale = .dYScale
                Me.dYoffset = .dYoffset
                Me.dYseparation = .dYseparation
                '
                'first transfer the data
                Array.Copy(.xVals, Me.xVals, Me.numPoints)
                For series = 0 To CShort(Me.numSeries - 1)
                    Array.Copy(.yVals(series), Me.yVals(series), Me.numPoints)
                    Me.seriesNames(series) = .seriesNames(series)
                    Me.seriesFonts(series) = .seriesFonts(series)
                    Me.seriesColors(series) = .seriesColors(series)
                    Me.seriesDashStyle(series) = .seriesDashStyle(series)
                Next series
                'make a copy of the titles too
                For series = 0 To CShort(Me.titles.Length - 1)
                    Me.titles(series) = .titles(series)
                Next series
            End With
        End Sub
    End Class
    '
    '
    '
    Public Class plotFuncs
        '
        Private AC_idx As Short
        ''' <summary>
        ''' AC_idx holds the last index of the source being interpolated, and A0_idx and A1_idx hold
        ''' the search position. interpPoints keeps them between calls on the same instance, so
        ''' ascending lookups continue from where the previous one stopped.
        ''' </summary>
        Private A0_idx As Short
        Private A1_idx As Short
        '
        Public Sub genXVals(ByRef plotData As plotData, _
        ByVal startX As Double, _
        ByVal stopX As Double, _
        ByVal points As Integer, _
        ByVal logX As Boolean, _
        Optional ByVal numSeries As Short = 1, _
        Optional ByVal freqPoints As Boolean = True)
            Dim decade As Double
            Dim i As Integer
            Dim dX As Double
            With plotData
                ' Setting numSeries and then numPoints reallocates every y array and the
                ' per-series name, font, colour and dash arrays, so this call must come first.
                ' dTickScale and d0Tick are plain fields and survive it, which time plots rely on.
                .numSeries = numSeries
                .numPoints = points
                '
                'generate the X Value array
                If freqPoints Then
                    If logX Then
                        'spacing per increase in decade
                        decade = Math.Log10(stopX / startX)
                        ' Log spacing: dX is points per decade and x(i) = startX·10^(i/dX). 10 Hz
                        ' to 100 MHz with 561 points gives 80 per decade and ends exactly at 1e8.
                        ' startX must be above zero.
                        dX = (points - 1) / decade
                    Else
                        ' Linear spacing divides the span into points − 1 steps so both ends are
                        ' included, which needs more than one point.
                        dX = (stopX - startX) / (points - 1)
                    End If
                End If
                ' With freqPoints False, startX is an offset and x(i) = startX + dTickScale·(i −
                ' d0Tick), so stopX has no effect.
                For i = 0 To points - 1
                    If freqPoints Then
                        If logX Then
                            .xVals(i) = startX * 10 ^ (i / dX)
                        Else
                            .xVals(i) = startX + dX * i
                        End If
                    Else
                        'use the sim id values for x values
                        .xVals(i) = startX + .dTickScale * (i - .d0Tick)
                    End If
                Next i
            End With
        End Sub
        '
        Public Sub genYsquiggle(ByRef plotData As plotData, _
        ByVal invert As Boolean, _
        ByVal state0Divide As Short, _
        ByVal state1Divide As Short, _
        ByVal delay As Short, _
        ByVal series As Short)
            ' Writes a two-level trace into one series, with state 0 at the bottom of the band and
            ' state 1 at the top. A plain trace starts low and an inverted one high. The first
            ' edge falls at point 2·delay + d0Tick, after which each state lasts its own count.
            ' With both counts 4, no delay and d0Tick 2, points 0–1 are low, 2–5 high and 6–9 low.
            Dim state0 As Boolean = True
            Dim Nstate As Short
            Dim Ndivide As Short
            Dim i As Integer 'used to loop thru the Ycalc values
            Dim state As Boolean 'true for divide value, false if initialState is everything prior to divide value
            If invert Then 'output Q (inverted states)
                state = True
                Ndivide = state1Divide
            Else
                state = False
                Ndivide = state0Divide
            End If
            Dim state0YVal As Double
            Dim state1YVal As Double
            'assumes plotData class has already been loaded with settings
            With plotData
                'first adjust by one so TRUE state are also in the leading state
                Nstate = CShort(-2 * delay - .d0Tick + Ndivide - 1)
                state0YVal = .dYMin(series)
                state1YVal = .dYMax(series)
                'plot the pin function
                For i = 0 To .numPoints - 1
                    ' The count advances before the test, so the point where it reaches Ndivide
                    ' already takes the new state and starts a fresh count from zero.
                    Nstate += 1    'increment state count to include the current YS value
                    If Nstate = Ndivide Then 'Swap states and divide values on this YSvalue (ie, set current one)
                        state = Not state
                        Nstate = 0
                        Select Case state
                            Case True
                                Ndivide = state1Divide
                            Case False
                                Ndivide = state0Divide
                        End Select
                    End If
                    If Not state Then
                        .yVals(series)(i) = state0YVal 'State 0 value
                    ElseIf state = state0 Then
                        .yVals(series)(i) = state1YVal 'State 1 value
                    End If
                Next i
            End With
        End Sub 'genYSquiggle
        '
        Public Sub genYtoggle(ByRef plotData As plotData)
            Dim i As Integer 'used to loop thru the Ycalc values
            'assumes plotData class has already been loaded with settings
            Dim idxStart As Boolean = False
            With plotData
                'plot the pin function
                For i = 0 To .numPoints - 1
                    If idxStart = True Then
                        .yVals(0)(i) = 1
                    Else
                        .yVals(0)(i) = 0
                    End If
                    idxStart = Not idxStart
                Next i
            End With
        End Sub 'genYtoggle

        ''' <summary>
        ''' Writes a three-term phase-noise model in dBc/Hz: flat/f² + first/f³ + floor, summed as
        ''' linear powers. flat makes the 1/f² term equal Pn at Foffset, and first = flat·F1f makes
        ''' the 1/f³ term equal it at F1f. For example, Pn −100 at 10 kHz gives flat 1e-2 and a 1/f²
        ''' term of 1e-10 (−100 dBc/Hz) at 10 kHz. Every x value must be nonzero.
        ''' </summary>
        Public Sub genYNoise(ByRef plotData As plotData, _
        ByVal Pn As Double, _
        ByVal Foffset As Double, _
        ByVal F1f As Double, _
        ByVal Pfloor As Double, _
        Optional ByVal series As Short = 0)
            '- assumes noise quantities are in dBc/Hz; frequencies are in Hz
            Dim idxF As Integer
            Dim first As Double
            Dim floorLin As Double = aLog10(Pfloor)
            Dim flat As Double = Foffset * Foffset * aLog10(Pn) '1/f^2 level referred to 1 Hz
            first = flat * F1f '1/f^3 level referred to 1 Hz
            With plotData
                For idxF = 0 To .numPoints - 1
                    .yVals(series)(idxF) = dB10(flat / .xVals(idxF) ^ 2 + first / .xVals(idxF) ^ 3 + floorLin)
                Next 'idxF
            End With
        End Sub 'genYNoise

        ''' <summary>
        ''' Resamples srcData's first series onto this grid, adds offset in dB and, only when
        ''' addPNdBc is negative, power-adds that level. For example, an interpolated −130 with
        ''' offset −3.01 gives −133.01, and adding −140 gives about −132.22. newSrch starts True, so
        ''' each call begins a fresh search.
        ''' </summary>
        Public Sub interpYNoise(ByRef plotData As plotData, ByRef srcData As plotData, Optional ByVal series As Short = 0, Optional ByVal offset As Double = 0, Optional ByVal addPNdBc As Double = 0)
            'interpolates the noise in srcData at the x values of plotData, adds the offset
            'and optionally adds the power of addPNdBc
            Dim idxF As Integer
            Dim newSrch As Boolean = True
            Dim addPN As Boolean
            addPN = addPNdBc < 0
            With plotData
                For idxF = 0 To .numPoints - 1
                    .yVals(series)(idxF) = interpPoints(srcData, .xVals(idxF), newSrch) + offset
                    If addPN Then
                        .yVals(series)(idxF) = sumPowDB(.yVals(series)(idxF), addPNdBc)
                    End If
                Next 'idxF
            End With
        End Sub 'interpYNoise

        ''' <summary>
        ''' Interpolates linearly in dB against log frequency between the source points around
        ''' xLookup: y = A0y + 20·log10(x/A0x)·(A1y − A0y)/(20·log10(A1x/A0x)). For example, −100 at
        ''' 1 kHz and −120 at 10 kHz give −110 at 3.162 kHz. Within one search lookups must ascend,
        ''' and srcData needs at least two points with ascending x.
        ''' </summary>
        Public Function interpPoints(ByRef srcData As plotData, ByRef xLookup As Double, ByRef newSrch As Boolean) As Double
            'log-linear interpolation of the first series of srcData
            'newSrch tells the system to restart the search
            Dim A1y As Double
            Dim A1x As Double
            Dim A0y As Double
            Dim A0x As Double
            Dim g As Double
            With srcData
                If newSrch Then
                    AC_idx = CShort(.numPoints - 1)
                    A1_idx = +1
                    newSrch = False
                Else
                    A1_idx = A0_idx
                End If
                ' Below the first source point the first two points are used, and at or above the
                ' last point the last two, so the line through them is continued past either end.
                If xLookup <= .xVals(0) Then 'for curve plot saturation
                    A0_idx = 0
                    A1_idx = +1
                ElseIf xLookup >= .xVals(AC_idx) Then
                    A0_idx = AC_idx
                    A1_idx = AC_idx
                End If
                For A0_idx = A1_idx To AC_idx
                    If .xVals(A0_idx) > xLookup Then Exit For
                Next A0_idx
                If A0_idx > AC_idx Then A0_idx = AC_idx
                A0x = .xVals(A0_idx - 1)
                A0y = .yVals(0)(A0_idx - 1)
                ' A lookup that lands exactly on the lower point returns that point's value
                ' without interpolating.
                If A0x = xLookup Then
                    interpPoints = A0y
                Else 'interpolate from a0 to a1
                    A1x = .xVals(A0_idx)
                    A1y = .yVals(0)(A0_idx)
                    g = (A1y - A0y) / dB20(A1x / A0x)
                    interpPoints = A0y + dB20(xLookup / A0x) * g
                End If
            End With
        End Function   'end interpPoints

        ''' <summary>
        ''' Nx holds 1/N as a real number, and PFDx holds Icp / 2π in A/rad with Icp given in mA.
        ''' With RAO = 1 the divider ratio is N · Pcount · Mcount(0).
        ''' </summary>
        Public Sub genPLLFuncs(ByRef Nx As complex, _
        ByRef PFDx As complex, _
        ByRef settings As settingsClass)
            'generate the divider and phase detector functions
            With settings
                If .RAO = 0 Then
                    genNdivComplex(Nx, .N)
                Else
                    genNdivComplex(Nx, .N * .Pcount * .Mcount(0))
                End If
                ' The 0.001 factor turns the mA setting into amperes, so 3.2 mA gives about
                ' 5.09e-4.
                genPFDComplex(PFDx, .ICPmA * 0.001)
            End With
        End Sub


        ''' <summary>
        ''' Sets func to 2π·Kvco/s: numerator N0 = 2π·Kvco, denominator D1 = 1. At frequency f its
        ''' magnitude is Kvco/f, so 1e7 at 1 kHz gives 1e4.
        ''' </summary>
        Public Sub genVCOFunc(ByRef func As xFunc, _
        ByVal Kvco As Double)
            'Func Gvco = Kvco/s
            func.setNumCoeffs(0, (0), (0), (0), Kvco * 2 * Math.PI)
            func.setDenomCoeffs(0, (0), (0), (1), (0))
        End Sub


        ''' <summary>
        ''' Replaces the caller's func with a new xFunc holding (1 + s·Rz·Ci)/(s²·Rz·Ci·Cp + s·(Ci +
        ''' Cp)), the impedance of Rz in series with Ci, all in parallel with Cp.
        ''' </summary>
        Public Sub genLF1_Func(ByRef func As xFunc, _
        ByVal Rz As Double, _
        ByVal Ci As Double, _
        ByVal Cp As Double)
            func = New xFunc
            func.setNumCoeffs(0, (0), (0), Rz * Ci, 1)
            func.setDenomCoeffs(0, (0), Rz * Ci * Cp, Ci + Cp, (0))
        End Sub

        ''' <summary>
        ''' Fills func for filter types 1–4 from values already in SI units. sec1 holds Rz +
        ''' 1/(s·Ci) and sec2 holds 1/(s·Cp). The gain is 2π·Kvco/s, with an extra R1·C2 pole in
        ''' type 2 and R1·C2 and L1·C2 terms in types 3 and 4. sec3 with its resistor is set for
        ''' types 2 and 3, and Rgain for type 4.
        ''' </summary>
        Public Sub genLF2VCO_Func_old(ByRef func As filtFunc, _
        ByVal Rz As Double, _
        ByVal Ci As Double, _
        ByVal Cp As Double, _
        ByVal R1 As Double, _
        ByVal C2 As Double, _
        ByVal L1 As Double, _
        ByVal Kvco As Double, _
        ByVal filtType As Short)
            'Func Gf = (1+s*taunum)/(1+s*tauden)
            'with taunum = Rz*Ci    and tauden = Ci Cp Rz/(Ci + Cp)
            '1st generate the normal 2nd order filter

            func.filtType = filtType

            'parallel section 1
            func.sec1.setNumCoeffs(0, (0), (0), Rz * Ci, 1)
            func.sec1.setDenomCoeffs(0, (0), (0), Ci, (0))
            'parallel section 2
            func.sec2.setNumCoeffs(0, (0), (0), (0), 1)
            func.sec2.setDenomCoeffs(0, (0), (0), Cp, (0))

            'now set the noise resistors
            func.Rsec1 = Rz
            func.Rsec2 = 0
            func.Rsec3 = 0
            func.Rgain = 0
            Select Case filtType
                Case 1 'vco filter is integrator, no LF
                    func.gain.setNumCoeffs(0, (0), (0), (0), Kvco * 2 * Math.PI)
                    func.gain.setDenomCoeffs(0, (0), (0), (1), (0))
                    func.numSecs = 2
                Case 2
                    'parallel section 3 (R1 c2 add)
                    func.sec3.setNumCoeffs(0, (0), (0), R1 * C2, 1)
                    func.sec3.setDenomCoeffs(0, (0), (0), C2, (0))
                    func.gain.setNumCoeffs(0, (0), (0), (0), Kvco * 2 * Math.PI)
                    func.gain.setDenomCoeffs(0, (0), (R1 * C2), (1), (0))
                    func.numSecs = 3
                    func.Rsec3 = R1
                Case 3
                    'parallel section 3 (R1 c2 add)
                    func.sec3.setNumCoeffs(0, (0), (L1 * C2), R1 * C2, 1)
                    func.sec3.setDenomCoeffs(0, (0), (0), C2, (0))
                    func.gain.setNumCoeffs(0, (0), (0), (0), Kvco * 2 * Math.PI)
                    func.gain.setDenomCoeffs(0, (L1 * C2), (R1 * C2), (1), (0))
                    func.numSecs = 3
                    func.Rsec3 = R1
                Case 4
                    func.gain.setNumCoeffs(0, (0), (0), (0), Kvco * 2 * Math.PI)
                    func.gain.setDenomCoeffs(0, (L1 * C2), (R1 * C2), (1), (0))
                    func.numSecs = 2
                    func.Rgain = R1
            End Select
        End Sub

        ''' <summary>
        ''' Converts the filter settings to SI units (nF to F, µH to H, MHz/V to Hz/V) and fills
        ''' func for the chosen filter type. Each section xFunc holds an impedance and gain holds
        ''' 2π·Kvco/s. Setting an Rsec, Rgain or Rpregain value also prepares that resistor's noise
        ''' for evalVn2. Types 1 and 4 are evaluated as parallel sections; types 2 and 3 as a pi
        ''' network with shunt C2, series R1 (with L1 in type 3), and shunts Rz–Ci and Cp.
        ''' </summary>
        Public Sub genLF2VCO_Func(ByRef func As filtFunc, _
        ByRef fP As filtSettings, _
        ByVal KvcoMHzV As Double)
            Dim Rz As Double
            Dim R1 As Double
            Dim R2 As Double
            Dim Ci As Double
            Dim Cp As Double
            Dim C2 As Double
            Dim C3 As Double
            Dim L1 As Double
            Dim Kvco As Double
            Rz = fP.RzOhms
            R1 = fP.R1Ohms
            R2 = fP.R2Ohms
            Ci = fP.CiNF * 0.000000001
            Cp = fP.CpNF * 0.000000001
            C2 = fP.C2NF * 0.000000001
            C3 = fP.C3NF * 0.000000001
            L1 = fP.L1UH * 0.000001
            Kvco = KvcoMHzV * 1000000
            '
            'Func Gf = (1+s*taunum)/(1+s*tauden)
            'with taunum = Rz*Ci    and tauden = Ci Cp Rz/(Ci + Cp)
            With func
                .filtType = fP.FiltType
                ' Resistors that not every type sets are cleared first, so a reused filtFunc keeps
                ' no noise term from an earlier type.
                .Rsec3 = 0
                .Rsec4 = 0
                .Rgain = 0
                .Rpregain = 0
                Select Case .filtType
                    Case 1 'Rz Ci in parallel with Cp
                        .piFunc = False
                        .numSecs = 2
                        'parallel Section 1 = Rz * Ci
                        .sec1.setNumCoeffs(0, 0, 0, Rz * Ci, 1)
                        .sec1.setDenomCoeffs(0, 0, 0, Ci, 0)
                        .Rsec1 = Rz 'noise calc R
                        'parallel Section 2 =  Cp
                        .sec2.setNumCoeffs(0, 0, 0, 0, 1)
                        .sec2.setDenomCoeffs(0, 0, 0, Cp, 0)
                        .Rsec2 = 0
                        'VCO gain
                        .gain.setNumCoeffs(0, 0, 0, 0, Kvco * 2 * Math.PI)
                        .gain.setDenomCoeffs(0, 0, 0, 1, 0)
                    Case 2 'PI filter with series R1
                        .piFunc = True
                        ' numSecs 4 with piFunc True makes evalPi combine sec3 and sec4 in
                        ' parallel as one shunt.
                        .numSecs = 4
                        'shunt section C2
                        .sec1.setNumCoeffs(0, 0, 0, 0, 1)
                        .sec1.setDenomCoeffs(0, 0, 0, C2, 0)
                        .Rsec1 = 0
                        'series section R1
                        .sec2.setNumCoeffs(0, 0, 0, 0, R1)
                        .sec2.setDenomCoeffs(0, 0, 0, 0, 1)
                        .Rsec2 = R1
                        'shunt section Rz * Ci
                        .sec3.setNumCoeffs(0, 0, 0, Rz * Ci, 1)
                        .sec3.setDenomCoeffs(0, 0, 0, Ci, 0)
                        .Rsec3 = Rz
                        'shunt section Cp
                        .sec4.setNumCoeffs(0, 0, 0, 0, 1)
                        .sec4.setDenomCoeffs(0, 0, 0, Cp, 0)
                        .Rsec4 = 0
                        'VCO gain
                        .gain.setNumCoeffs(0, 0, 0, 0, Kvco * 2 * Math.PI)
                        .gain.setDenomCoeffs(0, 0, 0, 1, 0)
                    Case 3 'PI filter with series R1 and L1
                        .piFunc = True
                        .numSecs = 4
                        'shunt section C2
                        .sec1.setNumCoeffs(0, 0, 0, 0, 1)
                        .sec1.setDenomCoeffs(0, 0, 0, C2, 0)
                        .Rsec1 = 0
                        'series section L1, R1
                        .sec2.setNumCoeffs(0, 0, 0, L1, R1)
                        .sec2.setDenomCoeffs(0, 0, 0, 0, 1)
                        .Rsec2 = R1
                        'shunt section Rz * Ci
                        .sec3.setNumCoeffs(0, 0, 0, Rz * Ci, 1)
                        .sec3.setDenomCoeffs(0, 0, 0, Ci, (0))
                        .Rsec3 = Rz
                        'shunt section Cp
                        .sec4.setNumCoeffs(0, 0, 0, 0, 1)
                        .sec4.setDenomCoeffs(0, 0, 0, Cp, 0)
                        .Rsec4 = 0
                        'VCO gain
                        .gain.setNumCoeffs(0, 0, 0, 0, Kvco * 2 * Math.PI)
                        .gain.setDenomCoeffs(0, 0, 0, 1, 0)
                    Case 4 'Rz Ci in parallel with Cp, with pregain and output R2 C3
                        .piFunc = False
                        .numSecs = 2
                        'Section 1 = Rz Ci
                        .sec1.setNumCoeffs(0, 0, 0, Rz * Ci, 1)
                        .sec1.setDenomCoeffs(0, 0, 0, Ci, 0)
                        .Rsec1 = Rz
                        'Section 2 = Cp
                        .sec2.setNumCoeffs(0, 0, 0, 0, 1)
                        .sec2.setDenomCoeffs(0, 0, 0, Cp, 0)
                        .Rsec2 = 0
                        'VCO gain with R2 C3 pole
                        .gain.setNumCoeffs(0, 0, 0, 0, Kvco * 2 * Math.PI)
                        ' Type 4 gives the VCO gain an extra pole, 2π·Kvco/(s·(1 + s·R2·C3)), and
                        ' sets a pregain of s·C2/(1 + s·R1·C2 + s²·L1·C2). evalPar multiplies the
                        ' summed section admittance by that pregain's denominator.
                        .gain.setDenomCoeffs(0, 0, R2 * C3, 1, 0)
                        .Rgain = R2
                        .pregain.setNumCoeffs(0, 0, 0, C2, 0)
                        .pregain.setDenomCoeffs(0, 0, L1 * C2, C2 * R1, 1)
                        .Rpregain = R1
                End Select
            End With
        End Sub 'end plotFuncs.genLF2VCO_Func

        Public Sub genNdivComplex(ByRef Nx As complex, _
        ByVal Nval As Double)
            ' Stores 1/Nval as a real number, so N 50 gives 0.02; Nval must be nonzero.
            Nx.put(1 / Nval, 0)
        End Sub


        Public Sub genPFDComplex(ByRef PFDx As complex, _
        ByVal Icp As Double)
            PFDx.put(Icp / (2 * Math.PI), 0)
        End Sub

        ''' <summary>
        ''' Computes loop gain as A1 times A2, with A2's numerator scaled by the real part of Bx·Ax.
        ''' Magnitude goes to series 0 in dB and phase to series 1 in degrees.
        ''' </summary>
        Public Sub genOloopLF2Points(ByRef plotData As plotData, _
        ByRef Ax As complex, _
        ByRef A1 As filtFunc, _
        ByRef A2 As xFunc, _
        ByRef Bx As complex, _
        ByVal filtType As Short)
            Dim sx As Double
            Dim i As Integer
            Dim A1F As New complex
            Dim A2F As New xFunc
            Dim Fx As New complex
            Bx.multiply(Ax)
            A2F = A2
            A2F.scaleNum(Bx.Re)
            With plotData
                For i = 0 To .numPoints - 1
                    sx = .xVals(i)
                    A1F = A1.eval(sx)
                    Fx = A2F.eval(sx)
                    A1F.multiply(Fx)
                    .yVals(0)(i) = dB20(A1F.Mag)
                    .yVals(1)(i) = A1F.Degrees
                Next i
            End With
        End Sub

        ''' <summary>
        ''' Multiplies the filter-with-VCO response by the phase-detector gain Ax and the divider
        ''' term Bx at each frequency. Working on tmp leaves the caller's Ax and Bx as they were.
        ''' Magnitude goes to series 0 in dB and phase to series 1 in degrees, so two series are
        ''' needed.
        ''' </summary>
        Public Sub genOloopLF2VCOPoints(ByRef plotData As plotData, _
        ByRef Ax As complex, _
        ByRef A1 As filtFunc, _
        ByRef Bx As complex, _
        ByVal filtType As Short)
            Dim sx As Double
            Dim i As Integer
            Dim Fx As New complex
            Dim tmp As New complex
            tmp.copy(Bx)
            tmp.multiply(Ax)
            With plotData
                For i = 0 To .numPoints - 1
                    sx = .xVals(i)
                    Fx = A1.eval(sx)
                    'open loop response = LF * VCO * PFD * 1/N
                    Fx.multiply(tmp)
                    .yVals(0)(i) = dB20(Fx.Mag)
                    .yVals(1)(i) = Fx.Degrees
                Next i
            End With
        End Sub
        '
        Public Sub genCloopLF2VCOPoints(ByRef plotData As plotData, _
        ByRef Ax As complex, _
        ByRef A1 As filtFunc, _
        ByRef Bx As complex, _
        Optional ByVal inDB As Boolean = True, _
        Optional ByVal series As Integer = 0)
            Dim sx As Double
            Dim i As Integer
            Dim Fx As New complex
            Dim Dx As New complex
            Dim Ig As Double
            ' Evaluates 1/(1/G + 1/N) = G·N/(N + G), with G the forward gain. A1.eval with
            ' Admittance True returns the inverse of filter times VCO, multiplying by 1/Ax removes
            ' the phase-detector gain, and adding Bx adds 1/N before the final inversion. Ig,
            ' 20·log10(1/N), then divides by N, so the dB curve tends to 0 dB where G is much
            ' larger than N. The linear option scales by Bx.Re the same way.
            Ig = dB20(Bx.Re)
            Dx.copy(Ax)
            Dx.invert()
            With plotData
                For i = 0 To .numPoints - 1
                    sx = .xVals(i)
                    Fx = A1.eval(sx, True)
                    Fx.multiply(Dx)
                    Fx.add(Bx)
                    Fx.invert()
                    If inDB Then
                        .yVals(series)(i) = dB20(Fx.Mag) + Ig
                    Else
                        .yVals(series)(i) = Fx.Mag * Bx.Re
                    End If
                Next i
            End With
        End Sub

        ''' <summary>
        ''' Carries every noise source to the outputs at each grid frequency and integrates the
        ''' results. Reference noise (series 6, lowered by R) and phase-detector noise pass through
        ''' G/(1 + G/N). Loop-filter resistor noise and VCO noise (series 5) are divided by |1 +
        ''' G/N|². The VCO-referred sum is divided by Pval², and each output adds its floor and is
        ''' divided by its M². Series 0–4 receive the outputs, series 6 the closed-loop reference,
        ''' and Vn2sum the integrals.
        ''' </summary>
        Public Sub genNoiseCloopPoints(ByRef plotData As plotData, _
        ByRef PFDx As complex, _
        ByRef fLF2VCO As filtFunc, _
        ByRef Nx As complex, _
        ByVal RAO As Byte, _
        ByVal Mvals() As Integer, _
        ByVal Pval As Double, _
        ByVal Rval As Integer, _
        ByVal Fpfd As Double, _
        ByRef Vn2sum() As Double, _
        ByVal LmNorm As Double, _
        ByVal LmNorm1f As Double, _
        ByRef LmOutFloor() As Double)

            Dim DxMag2 As Double      '|1 + G H|^2
            Dim Dx As New complex     'loop denominator 1 + G H
            Dim FFx As New complex    'forward gain G
            Dim CLmag2 As Double      '|G / (1 + G H)|^2
            Dim CLx As New complex    'closed loop response
            Dim LmSiOut As Double
            Dim PnFloor As Double
            Dim fp As Double          'previous frequency point
            Dim fd As Double          'current frequency point
            Dim Fvco As Double
            Dim i As Integer
            Dim Vn2f(4) As Double     'integrated noise per output
            Dim MdB(4) As Object      'output divide gain (dB)
            Dim Im2(4) As Double      'squared output divide values
            Dim Io As Double
            Dim RdB As Double
            Dim Vn2fp(4) As Double    'noise of the previous point per output
            Dim pf1fCon As Double     'PFD 1/f noise constant
            Dim pf1f As Double
            Dim pfCon As Double       'PFD flat noise constant
            Dim ImOutFloor(4) As Double
            Dim Vn2(4) As Double
            Dim Vn2out, Vn2LF, Vn2LFvco, Vn2tot, Vn2pfd, Vn2ref, refLin As Double
            Dim idx As Integer
            '
            PnFloor = 10 ^ -21
            RdB = dB10(Rval)
            Io = 1 / (Pval * Pval)
            ' Nx holds 1/N, so dividing Fpfd by it gives the VCO frequency, Fpfd·N.
            Fvco = Fpfd / Nx.Re
            For i = 0 To 4
                Vn2f(i) = 0
                Im2(i) = Mvals(i) * Mvals(i)
                MdB(i) = dB20(Mvals(i))
                ' Each floor is raised by its M² (20·log10 M dB) because the sum is divided by M²
                ' later. A −160 floor with M 4 becomes 1.6e-15, which returns to 1e-16 after the
                ' division.
                ImOutFloor(i) = aLog10(LmOutFloor(i) + MdB(i))
            Next i
            LmSiOut = LmNorm + dB10(Fpfd)
            pfCon = aLog10(LmSiOut)
            ' pfCon is the flat phase-detector level from LmNorm + 10·log10(Fpfd). pf1fCon raises
            ' LmNorm1f by 20·log10(Fvco) and scales by 1/N², so the 1/f term pf1fCon/f falls 10 dB
            ' per decade.
            pf1fCon = 10 ^ ((LmNorm1f + dB20(Fvco)) / 10) * Nx.Re * Nx.Re
            With plotData
                For i = 0 To .numPoints - 1
                    fd = .xVals(i)
                    FFx = fLF2VCO.eval(fd)
                    FFx.multiply(PFDx)
                    Dx.copy(FFx)
                    CLx.copy(FFx)
                    Dx.multiply(Nx)
                    ' Dx becomes 1 + G/N, the loop denominator, and CLx is G divided by it.
                    Dx.Re = Dx.Re + 1
                    CLx.divide(Dx)
                    CLmag2 = CLx.MagSquared
                    DxMag2 = Dx.MagSquared
                    'reference noise through the closed loop
                    refLin = aLog10(.yVals(6)(i) - RdB)
                    Vn2ref = refLin * CLmag2
                    .yVals(6)(i) = dB10(Vn2ref + PnFloor)
                    'loop filter and VCO noise, high passed by the loop
                    Vn2LF = fLF2VCO.evalVn2(fd)
                    ' Series 5 is converted from dB to linear power and added to the filter noise;
                    ' series 5 itself is left unchanged.
                    Vn2LFvco = (Vn2LF + aLog10(.yVals(5)(i))) / DxMag2
                    'phase detector noise through the closed loop
                    pf1f = pf1fCon / fd
                    Vn2pfd = (pfCon + pf1f) * CLmag2
                    Vn2tot = Vn2ref + Vn2LFvco + Vn2pfd
                    Vn2out = Vn2tot * Io
                    For idx = 0 To 4
                        Vn2(idx) = (Vn2out + PnFloor + ImOutFloor(idx)) / Im2(idx)
                        .yVals(idx)(i) = dB10(Vn2(idx))
                        'trapezoidal integration of the noise
                        If i > 0 Then Vn2f(idx) += 0.5 * (Vn2(idx) + Vn2fp(idx)) * (fd - fp)
                        Vn2fp(idx) = Vn2(idx)
                    Next idx
                    fp = fd
                Next i
            End With
            For i = 0 To 4
                Vn2sum(i) = Vn2f(i)
            Next i
        End Sub 'plotFuncs.genNoiseCloopPoints

    End Class
    '
    '
    Public Class complex
        'Complex number class - performs the basic complex math functions
        Private pReal As Double = 0
        ''' <summary>
        ''' Every operation below changes this instance in place and returns nothing, so a value
        ''' still needed must be copied first.
        ''' </summary>
        Private pImag As Double = 0

        'Emulates a constructor taking two values
        Public Sub put(ByVal Re As Double, ByVal Im As Double)
            Me.pReal = Re
            Me.pImag = Im
        End Sub
        'copy the value
        Public Sub copy(ByVal value As complex)
            pReal = value.Re
            pImag = value.Im
        End Sub
        'the real part of the number
        Public Property Re() As Double
            Get
                Return pReal
            End Get
            Set(ByVal Value As Double)
                pReal = Value
            End Set
        End Property
        'the imaginary part of the number
        Public Property Im() As Double
            Get
                Return pImag
            End Get
            Set(ByVal Value As Double)
                pImag = Value
            End Set
        End Property
        'the magnitude of the complex value
        Public ReadOnly Property Mag() As Double
            Get
                Return Math.Sqrt((pImag * pImag) + (pReal * pReal))
            End Get
        End Property
        'the squared magnitude of the complex value
        Public ReadOnly Property MagSquared() As Double
            Get
                Return (pImag * pImag) + (pReal * pReal)
            End Get
        End Property
        'the phase of this complex number with a range of [-pi/2 ... +pi/2]
        Public ReadOnly Property Rads() As Double
            Get
                If pReal = 0 Then
                    If pImag = 0 Then
                        Return Math.Atan(1)
                    End If
                    Return Math.Atan(pImag / 1.0E+28)
                End If
                Return Math.Atan(pImag / pReal)
            End Get
        End Property
        'the phase of this complex number with a range of [-90 ... +90]
        Public ReadOnly Property Degrees() As Double
            Get
                If pReal = 0 Then
                    If pImag = 0 Then
                        Return (180 / Math.PI) * Math.Atan(0)
                    Else
                        Return (180 / Math.PI) * Math.Atan(pImag / 1.0E+20)
                    End If
                End If
                Return (180 / Math.PI) * Math.Atan(pImag / pReal)
            End Get
        End Property
        'addition and subtraction
        Public Sub add(ByVal value As complex)
            pReal = pReal + value.Re
            pImag = pImag + value.Im
        End Sub
        Public Sub subtract(ByVal value As complex)
            pReal = pReal - value.Re
            pImag = pImag - value.Im
        End Sub
        Public Sub negate()
            pReal = -pReal
            pImag = -pImag
        End Sub
        'performs a complex multiplication of this number and value
        Public Sub multiply(ByVal value As complex)
            ' realPart is held aside because the imaginary part still needs the old real part:
            ' (1+2j)(3+4j) gives −5 + 10j.
            Dim realPart As Double = pReal * value.Re - pImag * value.Im
            pImag = pReal * value.Im + pImag * value.Re
            pReal = realPart
        End Sub
        'performs a complex division of this: returns (this / value)
        Public Sub divide(ByVal value As complex)
            ' Multiplies by the divisor's conjugate over its squared magnitude, so (1+2j)/(1−j)
            ' gives −0.5 + 1.5j. A zero divisor instead scales this value up by 1e28, a large
            ' finite result.
            Dim magsq As Double = value.MagSquared
            If magsq = 0 Then
                magsq = 1.0E+28
                pImag = pImag * magsq
                pReal = pReal * magsq
            Else
                Dim realPart As Double = (pReal * value.Re + pImag * value.Im) / magsq
                pImag = (pImag * value.Re - pReal * value.Im) / magsq
                pReal = realPart
            End If
        End Sub
        'performs a complex parallel operation on this and the input value: returns (this || value)
        'z1 || z2 = (1/z1 + 1/z2)^-1
        Public Sub parallel(ByVal value As complex)
            ' value is a reference type, so its inverse is taken on a copy to leave the caller's as it is.
            Dim valueInv As New complex
            ' Two real values of 2 combine to 1.
            valueInv.copy(value)
            valueInv.invert()
            invert()
            add(valueInv)
            invert()
        End Sub
        'performs normal inversion of the complex value (e.g.- (1+j5)^-1)
        Public Sub invert()
            ' Conjugate over squared magnitude: 1 + 5j becomes (1 − 5j)/26. A zero value stays
            ' zero because its divisor is replaced by a tiny nonzero one.
            Dim magsq As Double = MagSquared()
            If (magsq = 0) Then
                magsq = 1.0E-28
            End If
            pReal = pReal / magsq
            pImag = -pImag / magsq
        End Sub
        'performs scalar multiplication of this number and value
        Public Sub scale(ByVal value As Double)
            pReal = pReal * value
            pImag = pImag * value
        End Sub
    End Class 'end complex class
    '
    '
    Public Class filtFunc
        'Loop filter built from up to four sections, a gain and a pregain function
        Public sec1 As New xFunc
        ''' <summary>
        ''' sec1–sec4 hold section impedances as xFunc ratios. Which ones count depends on numSecs
        ''' and piFunc, as read by evalPar, evalPi and evalVn2.
        ''' </summary>
        Public sec2 As New xFunc
        Public sec3 As New xFunc
        Public sec4 As New xFunc
        Public gain As New xFunc
        Public pregain As New xFunc
        ''' <summary>
        ''' Resistances in ohms. Each property setter also stores calcVn2fromR of the value in the
        ''' matching pVn2 field and its square root in the pVn field, so the fields agree only when
        ''' set through the properties.
        ''' </summary>
        Private pRsec1 As Double
        Private pRsec2 As Double
        Private pRsec3 As Double
        Private pRsec4 As Double
        Private pRgain As Double
        Private pRpregain As Double
        Private pVnRsec1 As Double
        Private pVnRsec2 As Double
        Private pVnRsec3 As Double
        Private pVnRsec4 As Double
        Private pVnRgain As Double
        Private pVnRpregain As Double
        Private pVn2Rsec1 As Double
        Private pVn2Rsec2 As Double
        Private pVn2Rsec3 As Double
        Private pVn2Rsec4 As Double
        Private pVn2Rgain As Double
        Private pVn2Rpregain As Double
        Private pFiltType As Short
        Private pPiFunc As Boolean
        Private pNumSecs As Short

        ''' <summary>
        ''' A new filter has unity gain, one section and a pregain whose denominator order is 0, so
        ''' evalPar returns sec1 times gain and skips the pregain.
        ''' </summary>
        Public Sub New()
            'gain = 1
            gain.setNumCoeffs(0, 0, 0, 0, 1)
            gain.setDenomCoeffs(0, 0, 0, 0, 1)
            pFiltType = 1
            pPiFunc = False
            pNumSecs = 1
            pRsec1 = 0
            pRsec2 = 0
            pRsec3 = 0
            pRsec4 = 0
            pRgain = 0
            pRpregain = 0
            pVnRsec1 = 0
            pVnRsec2 = 0
            pVnRsec3 = 0
            pVnRsec4 = 0
            pVnRgain = 0
            pVnRpregain = 0
            pVn2Rsec1 = 0
            pVn2Rsec2 = 0
            pVn2Rsec3 = 0
            pVn2Rsec4 = 0
            pVn2Rgain = 0
            pVn2Rpregain = 0
        End Sub

        Public Property filtType() As Short
            Get
                Return pFiltType
            End Get
            Set(ByVal Value As Short)
                pFiltType = Value
            End Set
        End Property
        Public Property piFunc() As Boolean
            Get
                Return pPiFunc
            End Get
            Set(ByVal Value As Boolean)
                pPiFunc = Value
            End Set
        End Property
        Public Property numSecs() As Short
            Get
                Return pNumSecs
            End Get
            Set(ByVal Value As Short)
                pNumSecs = Value
            End Set
        End Property
        Public Property Rsec1() As Double
            Get
                Return pRsec1
            End Get
            Set(ByVal Value As Double)
                pRsec1 = Value
                pVn2Rsec1 = calcVn2fromR(Value)
                pVnRsec1 = Math.Sqrt(pVn2Rsec1)
            End Set
        End Property
        Public Property Rsec2() As Double
            Get
                Return pRsec2
            End Get
            Set(ByVal Value As Double)
                pRsec2 = Value
                pVn2Rsec2 = calcVn2fromR(Value)
                pVnRsec2 = Math.Sqrt(pVn2Rsec2)
            End Set
        End Property
        Public Property Rsec3() As Double
            Get
                Return pRsec3
            End Get
            Set(ByVal Value As Double)
                pRsec3 = Value
                pVn2Rsec3 = calcVn2fromR(Value)
                pVnRsec3 = Math.Sqrt(pVn2Rsec3)
            End Set
        End Property
        Public Property Rsec4() As Double
            Get
                Return pRsec4
            End Get
            Set(ByVal Value As Double)
                pRsec4 = Value
                pVn2Rsec4 = calcVn2fromR(Value)
                pVnRsec4 = Math.Sqrt(pVn2Rsec4)
            End Set
        End Property
        Public Property Rgain() As Double
            Get
                Return pRgain
            End Get
            Set(ByVal Value As Double)
                pRgain = Value
                pVn2Rgain = calcVn2fromR(Value)
                pVnRgain = Math.Sqrt(pVn2Rgain)
            End Set
        End Property
        Public Property Rpregain() As Double
            Get
                Return pRpregain
            End Get
            Set(ByVal Value As Double)
                pRpregain = Value
                pVn2Rpregain = calcVn2fromR(Value)
                pVnRpregain = Math.Sqrt(pVn2Rpregain)
            End Set
        End Property
        Public Function calcVnfromR(ByVal Rs As Double) As Double
            If Rs > 0 Then
                calcVnfromR = Math.Sqrt(1.65678E-20 * Rs)
            Else
                calcVnfromR = 0
            End If
        End Function
        ''' <summary>
        ''' Squared noise for a resistance, proportional to Rs. Zero or negative Rs gives 0, so that
        ''' resistor adds nothing in evalVn2.
        ''' </summary>
        Public Function calcVn2fromR(ByVal Rs As Double) As Double
            If Rs > 0 Then
                calcVn2fromR = 1.65678E-20 * Rs
            Else
                calcVn2fromR = 0
            End If
        End Function
        'evaluates the filter transfer function (or its admittance) at the frequency
        Public Function eval(ByVal freq As Double, _
        Optional ByVal Admittance As Boolean = False) As complex
            ' Chooses the pi or parallel evaluation by piFunc; with Admittance True the inverse of
            ' the filter-with-gain response is returned.
            If pPiFunc Then
                eval = evalPi(freq, Admittance)
            Else
                eval = evalPar(freq, Admittance)
            End If
        End Function

        ''' <summary>
        ''' With one section the result is sec1 times gain. Otherwise the admittances of sec1, sec2
        ''' and, when numSecs is exactly 3, sec3 are summed into Dx. That sum is multiplied by the
        ''' pregain denominator when pregain has one, and the gain is divided by the total
        ''' (multiplied by it in admittance form). Two real 100-ohm sections with unity gain give
        ''' 50.
        ''' </summary>
        Private Function evalPar(ByVal freq As Double, ByVal Admittance As Boolean) As complex
            Dim Dx As New complex
            Dim Fx As complex
            If pNumSecs = 1 Then
                Fx = sec1.eval(freq, Admittance)
                Fx.multiply(gain.eval(freq, Admittance))
            Else
                Dx = sec1.eval(freq, True)
                Dx.add(sec2.eval(freq, True))
                If pNumSecs = 3 Then
                    Dx.add(sec3.eval(freq, True))
                End If
                Fx = gain.eval(freq, Admittance)
                If pregain.DenomOrder <> 0 Then
                    Dx.multiply(pregain.evalDenom(freq))
                End If
                If Admittance Then
                    Fx.multiply(Dx)
                Else
                    Fx.divide(Dx)
                End If
            End If
            Return Fx
        End Function

        ''' <summary>
        ''' With fewer than three sections it returns 0 in admittance form and 1e9 otherwise.
        ''' Otherwise Z3 is sec3, or sec3 in parallel with sec4 when numSecs is 4. Zx = Z1·Z3/(Z1 +
        ''' Z2 + Z3) is the transfer impedance of a pi network with shunts Z1 and Z3 and series Z2,
        ''' so Z1 = Z3 = 100 and Z2 = 0 give 50. Gain times Zx is returned, or the inverse gain
        ''' divided by Zx.
        ''' </summary>
        Private Function evalPi(ByVal freq As Double, ByVal Admittance As Boolean) As complex
            Dim Zx As New complex
            Dim Dx As New complex
            Dim Fx As complex
            Dim Z1 As New complex
            Dim Z2 As New complex
            Dim Z3 As New complex
            If pNumSecs < 3 Then
                'No PI filt
                Fx = New complex
                If Admittance Then
                    Fx.put(0, 0)
                Else
                    Fx.put(1.0E+9, 0)
                End If
            Else
                If pNumSecs = 3 Then
                    Z3 = sec3.eval(freq)
                Else
                    Z3 = sec3.eval(freq, True)
                    ' Z1 is used as a temporary for sec4's admittance here and reassigned from
                    ' sec1 below.
                    Z1 = sec4.eval(freq, True)
                    Z3.add(Z1)
                    Z3.invert()
                End If
                Z1 = sec1.eval(freq)
                Z2 = sec2.eval(freq)
                Zx.copy(Z1)
                Zx.multiply(Z3)
                Dx.copy(Z1)
                Dx.add(Z2)
                Dx.add(Z3)
                Fx = gain.eval(freq, Admittance)
                If pregain.DenomOrder <> 0 Then
                    Dx.multiply(pregain.evalDenom(freq))
                End If
                Zx.divide(Dx)
                If Admittance Then
                    Fx.divide(Zx)
                Else
                    Fx.multiply(Zx)
                End If
            End If
            Return Fx
        End Function

        ''' <summary>
        ''' Sums each filter resistor's squared noise as it reaches the filter output, then scales
        ''' by |gain|². In the parallel form a resistor's noise is divided by 1 plus its own section
        ''' impedance times the other sections' summed admittance, so two equal real branches halve
        ''' the voltage. In the pi form R1 uses 1 + (Z1 + Z2)/(Z3 ∥ Z4) and Rz uses 1 + Z3/((Z1 +
        ''' Z2) ∥ Z4). Rgain's noise joins before the gain scaling.
        ''' </summary>
        Public Function evalVn2(ByVal freq As Double) As Double
            Dim Z1 As New complex
            Dim Z2 As New complex
            Dim Z3 As New complex
            Dim Z4 As New complex
            Dim Z1i As New complex
            Dim Z2i As New complex
            Dim Z3i As New complex
            Dim Zr1 As New complex
            Dim Zr2 As New complex
            Dim Zr3 As New complex
            Dim Zr4 As New complex
            Dim Zrs As New complex
            Dim Zrp As New complex
            Dim Zr As New complex
            Dim Zam As New complex
            Dim Vn2 As Double
            Dim Vn2g As Double
            Dim Vn2pg As Double
            ' A single-section filter contributes sec1's resistor noise directly.
            If pNumSecs = 1 Then
                'sec1> gain>
                If pVn2Rsec1 > 0 Then
                    Vn2 = pVn2Rsec1
                Else
                    Vn2 = 0
                End If
            Else
                Vn2 = 0
                'Common:
                Z1 = sec1.eval(freq)
                Z2 = sec2.eval(freq)
                Z1i.copy(Z1)
                Z1i.invert()
                Z2i.copy(Z2)
                Z2i.invert()
                If pNumSecs > 2 Then
                    Z3 = sec3.eval(freq)
                    Z3i.copy(Z3)
                    Z3i.invert()
                End If
                If pNumSecs > 3 Then
                    Z4 = sec4.eval(freq)
                    Zr4.copy(Z4)
                    Zr4.invert()
                End If

                If pPiFunc Then
                    Zr1.copy(Z3)
                    If pNumSecs > 3 Then
                        Zr1.parallel(Z4)
                    End If
                    If (pVnRsec1 > 0) Or (pVnRsec2 > 0) Then
                        Zr2.copy(Z1)
                        Zr2.add(Z2)
                        Zr2.divide(Zr1)
                        Zr2.Re = Zr2.Re + 1
                        If pVnRsec1 > 0 Then
                            Zrs.put(pVnRsec1, 0)
                            Zrs.divide(Zr2)
                            Vn2 = Zrs.MagSquared
                        Else
                            Vn2 = 0
                        End If
                        If pVnRsec2 > 0 Then
                            Zrs.put(pVnRsec2, 0)
                            Zrs.divide(Zr2)
                            Vn2 = Vn2 + Zrs.MagSquared
                        End If
                    End If
                    If (pVnRsec3 > 0) Or (pVnRsec4 > 0) Then
                        Zr3.copy(Z1)
                        Zr3.add(Z2)
                        If pVnRsec3 > 0 Then
                            Zr2.copy(Z3)
                            Zam.copy(Zr3)
                            If pNumSecs > 3 Then
                                Zam.parallel(Z4)
                            End If
                            Zr2.divide(Zam)
                            Zr2.Re = Zr2.Re + 1
                            Zrs.put(pVnRsec3, 0)
                            Zrs.divide(Zr2)
                            Vn2 = Vn2 + Zrs.MagSquared
                        End If
                        If (pVnRsec3 > 0) And (pNumSecs > 3) Then
                            Zr2.copy(Z4)
                            Zam.copy(Zr3)
                            Zam.parallel(Z3)
                            Zr2.divide(Zam)
                            Zr2.Re = Zr2.Re + 1
                            Zrs.put(pVnRsec4, 0)
                            Zrs.divide(Zr2)
                            Vn2 = Vn2 + Zrs.MagSquared
                        End If
                    End If
                Else

                    If pVnRsec1 > 0 Then
                        Zrs.put(pVnRsec1, 0)
                        Zr2.copy(Z1)
                        If pNumSecs = 2 Then
                            Zr2.multiply(Z2i)
                        Else
                            Zam.copy(Z2i)
                            Zam.add(Z3i)
                            Zr2.multiply(Zam)
                        End If
                        Zr2.Re = Zr2.Re + 1
                        Zrs.divide(Zr2)
                        Vn2 = Zrs.MagSquared
                    End If
                    If pVnRsec2 > 0 Then
                        Zrs.put(pVnRsec2, 0)
                        Zr2.copy(Z2)
                        If pNumSecs = 2 Then
                            Zr2.multiply(Z1i)
                        Else
                            Zam.copy(Z1i)
                            Zam.add(Z3i)
                            Zr2.multiply(Zam)
                        End If
                        Zr2.Re = Zr2.Re + 1
                        Zrs.divide(Zr2)
                        Vn2 = Vn2 + Zrs.MagSquared
                    End If
                    If (pVnRsec3 > 0) And (pNumSecs > 2) Then
                        Zrs.put(pVnRsec3, 0)
                        Zr2.copy(Z3)
                        Zam.copy(Z1i)
                        Zam.add(Z2i)
                        Zr2.multiply(Zam)
                        Zr2.Re = Zr2.Re + 1
                        Zrs.divide(Zr2)
                        Vn2 = Vn2 + Zrs.MagSquared
                    End If
                End If
            End If
            If pVn2Rgain > 0 Then
                Vn2 = Vn2 + pVn2Rgain
            End If
            ' The summed noise, including Rgain's, is scaled by |gain|², which is (Kvco/f)² for
            ' the plain VCO gain. The pregain resistor's noise is shaped by both the pregain and
            ' the whole filter response.
            Vn2g = gain.eval(freq, False).MagSquared
            Vn2 = Vn2 * Vn2g
            If pVn2Rpregain > 0 Then
                Vn2pg = pVn2Rpregain * pregain.eval(freq, False).MagSquared
                Vn2g = eval(freq, False).MagSquared
                Vn2 = Vn2 + Vn2g * Vn2pg
            End If
            Return (Vn2)
        End Function
    End Class
    '
    '
    Public Class xFunc
        'Implements a differential function with coefficients: [N4, N3, N2, N1, N0] and [D4, D3, D2, D1, D0]
        'ordered in s^4 ... s^0 manner
        Private pNumOrder As Short
        Private pDenomOrder As Short
        ''' <summary>
        ''' Coefficients are indexed by power: element i multiplies s^i. The cached orders are the
        ''' highest nonzero index, −1 when all are zero. setNumCoeffs and setDenomCoeffs refresh
        ''' them and invertFunc swaps them, while assigning arrays through NumCoeffs or DenomCoeffs
        ''' leaves them unchanged.
        ''' </summary>
        Private pNumC(4) As Double
        Private pDenomC(4) As Double
        Private pFs As Double 'Sampling frequency (in Hz) -- only affects EvalZ(freq) function
        Private pNum As New complex
        Private pDenom As New complex
        ''' <summary>
        ''' A new function is 0/1: the numerator coefficient is zero and both orders are 0.
        ''' </summary>
        Public Sub New()
            pDenomC(0) = 1
            pNumC(0) = 0
            pDenomOrder = 0
            pNumOrder = 0
            ' pFs matters only to evalZ; with the default 2π the phase step per unit frequency
            ' there is one radian.
            pFs = 6.28318530717959
        End Sub
        Private Function getNumOrder() As Short
            'find highest order element
            Dim i As Short
            For i = 4 To 0 Step -1
                If pNumC(i) <> 0 Then
                    Exit For
                End If
            Next i
            pNumOrder = i
            Return (i)
        End Function
        Public ReadOnly Property NumOrder() As Short
            Get
                Return (pNumOrder)
            End Get
        End Property
        Private Function getDenomOrder() As Short
            Dim i As Short
            For i = 4 To 0 Step -1
                If pDenomC(i) <> 0 Then
                    Exit For
                End If
            Next i
            pDenomOrder = i
            Return (i)
        End Function
        Public ReadOnly Property DenomOrder() As Short
            Get
                Return (pDenomOrder)
            End Get
        End Property
        Public Property Fs() As Double
            Get
                Return (pFs)
            End Get
            Set(ByVal Value As Double)
                ' Non-positive values are ignored and the previous rate kept.
                If Value > 0 Then
                    pFs = Value
                End If
            End Set
        End Property
        Public Property NumCoeffs() As Double()
            Get
                Return (pNumC)
            End Get
            Set(ByVal Value As Double())
                pNumC = Value
            End Set
        End Property
        Public Sub setNumCoeffs(ByVal N4 As Double, ByVal N3 As Double, ByVal N2 As Double, ByVal N1 As Double, ByVal N0 As Double)
            pNumC(4) = N4
            pNumC(3) = N3
            pNumC(2) = N2
            pNumC(1) = N1
            pNumC(0) = N0
            getNumOrder()
        End Sub
        Public Sub getNumCoeffs(ByRef N4 As Double, ByRef N3 As Double, ByRef N2 As Double, ByRef N1 As Double, ByRef N0 As Double)
            N4 = pNumC(4)
            N3 = pNumC(3)
            N2 = pNumC(2)
            N1 = pNumC(1)
            N0 = pNumC(0)
        End Sub
        Public Property DenomCoeffs() As Double()
            Get
                Return (pDenomC)
            End Get
            Set(ByVal Value As Double())
                pDenomC = Value
            End Set
        End Property
        Public Sub setDenomCoeffs(ByVal D4 As Double, ByVal D3 As Double, ByVal D2 As Double, ByVal D1 As Double, ByVal D0 As Double)
            pDenomC(4) = D4
            pDenomC(3) = D3
            pDenomC(2) = D2
            pDenomC(1) = D1
            pDenomC(0) = D0
            getDenomOrder()
        End Sub
        Public Sub getDenomCoeffs(ByRef D4 As Double, ByRef D3 As Double, ByRef D2 As Double, ByRef D1 As Double, ByRef D0 As Double)
            D4 = pDenomC(4)
            D3 = pDenomC(3)
            D2 = pDenomC(2)
            D1 = pDenomC(1)
            D0 = pDenomC(0)
        End Sub
        ''' <summary>
        ''' Swaps numerator and denominator with their orders, turning the function into its
        ''' reciprocal.
        ''' </summary>
        Public Sub invertFunc()
            Dim idx As Short
            Dim holder As Double
            For idx = 0 To 4
                holder = pDenomC(idx)
                pDenomC(idx) = pNumC(idx)
                pNumC(idx) = holder
            Next idx
            idx = pNumOrder
            pNumOrder = pDenomOrder
            pDenomOrder = idx
        End Sub
        ''' <summary>
        ''' Scales only coefficients up to the cached order, so with order −1 nothing changes.
        ''' </summary>
        Public Sub scaleNum(ByVal value As Double)
            Dim idx As Short
            For idx = 0 To pNumOrder
                pNumC(idx) = value * pNumC(idx)
            Next idx
        End Sub
        Public Sub scaleDenom(ByVal value As Double)
            Dim idx As Short
            For idx = 0 To pDenomOrder
                pDenomC(idx) = value * pDenomC(idx)
            Next idx
        End Sub
        'evaluates the function (or its inverse) at s = j*2*pi*frequency
        Public Function eval(ByVal frequency As Double, Optional ByVal Admittance As Boolean = False) As complex
            ' Evaluates at s = j·2πf, where s² = −ω² and s³ = −jω³. The real part is c0 − c2·ω²
            ' and the imaginary part c1·ω − c3·ω³, skipping terms above the cached order; index 4
            ' is not evaluated. Admittance returns denominator over numerator. The result is this
            ' instance's own pNum or pDenom, which the next evaluation on the same xFunc
            ' overwrites. For example, 1/s at f = 1/(2π) gives −j.
            Dim sPoints As Double = 6.28318530717959 * frequency
            Dim s2 As Double = sPoints * sPoints
            Dim s3 As Double = sPoints * s2
            pNum.Re = pNumC(0)
            If pNumOrder > 1 Then
                pNum.Re = pNum.Re - pNumC(2) * s2
            End If
            pNum.Im = pNumC(1) * sPoints
            If pNumOrder > 2 Then
                pNum.Im = pNum.Im - pNumC(3) * s3
            End If
            pDenom.Re = pDenomC(0)
            If pDenomOrder > 1 Then
                pDenom.Re = pDenom.Re - pDenomC(2) * s2
            End If
            pDenom.Im = pDenomC(1) * sPoints
            If pDenomOrder > 2 Then
                pDenom.Im = pDenom.Im - pDenomC(3) * s3
            End If
            If Admittance Then
                pDenom.divide(pNum)
                Return (pDenom)
            Else
                pNum.divide(pDenom)
                Return (pNum)
            End If
        End Function

        ''' <summary>
        ''' Numerator only, returned in the shared pNum without dividing.
        ''' </summary>
        Public Function evalNum(ByVal frequency As Double) As complex
            Dim sPoints As Double
            Dim s2, s3 As Double
            sPoints = 6.28318530717959 * frequency
            s2 = sPoints * sPoints
            s3 = sPoints * s2
            pNum.Re = pNumC(0)
            If pNumOrder > 1 Then
                pNum.Re = pNum.Re - pNumC(2) * s2
            End If
            pNum.Im = pNumC(1) * sPoints
            If pNumOrder > 2 Then
                pNum.Im = pNum.Im - pNumC(3) * s3
            End If
            Return (pNum)
        End Function

        ''' <summary>
        ''' Denominator only, returned in the shared pDenom; the s³ term reuses sPoints2, which is
        ''' always set when the order exceeds 2.
        ''' </summary>
        Public Function evalDenom(ByVal frequency As Double) As complex
            Dim sPoints, sPoints2, sPoints3 As Double

            sPoints = 6.28318530717959 * frequency
            pDenom.Re = pDenomC(0)
            If pDenomOrder > 1 Then
                sPoints2 = sPoints * sPoints
                pDenom.Re = pDenom.Re - pDenomC(2) * sPoints2
            End If
            pDenom.Im = pDenomC(1) * sPoints
            If pDenomOrder > 2 Then
                sPoints3 = sPoints * sPoints2
                pDenom.Im = pDenom.Im - pDenomC(3) * sPoints3
            End If
            Return (pDenom)
        End Function

        ''' <summary>
        ''' Treats the coefficients as a polynomial in z^−1, with z^−k = cos(kθ) − j·sin(kθ) and θ =
        ''' 2πf/Fs, so index k multiplies z^−k rather than s^k. For example, numerator 1 + z^−1 at f
        ''' = Fs/2 gives zero. The result is the shared pNum.
        ''' </summary>
        Public Function evalZ(ByVal frequency As Double) As complex
            Dim reCoeffs(4) As Double 'Real coeffs
            Dim imCoeffs(4) As Double 'Imaginary coeffs
            Dim idx As Double
            Dim [partial] As Double
            [partial] = 6.28318530717959 * frequency / pFs
            reCoeffs(0) = 1
            imCoeffs(0) = 1
            For idx = 1 To 4
                reCoeffs(idx) = Math.Cos(-idx * [partial])
                imCoeffs(idx) = Math.Sin(-idx * [partial])
            Next
            With pNum
                .Re = pNumC(0)
                .Im = 0
                If pNumOrder > 0 Then
                    For idx = 1 To pNumOrder
                        .Re = .Re + pNumC(idx) * reCoeffs(idx)
                        .Im = .Im + pNumC(idx) * imCoeffs(idx)
                    Next
                End If
            End With
            With pDenom
                .Re = pDenomC(0)
                .Im = 0
                If pDenomOrder > 0 Then
                    For idx = 1 To pDenomOrder
                        .Re = pDenom.Re + pDenomC(idx) * reCoeffs(idx)
                        .Im = pDenom.Im + pDenomC(idx) * imCoeffs(idx)
                    Next
                End If
            End With
            pNum.divide(pDenom)
            evalZ = pNum
        End Function

        ''' <summary>
        ''' Mag, MagSquared, Degrees and Rads are shorthands that run eval at s = j2πf and read one
        ''' property of its result.
        ''' </summary>
        Public Function Mag(ByVal frequency As Double) As Double
            Return (eval(frequency).Mag)
        End Function

        Public Function MagSquared(ByVal frequency As Double) As Double
            Return (eval(frequency).MagSquared)
        End Function

        Public Function Degrees(ByVal frequency As Double) As Double
            Return (eval(frequency).Degrees)
        End Function

        Public Function Rads(ByVal frequency As Double) As Double
            Return (eval(frequency).Rads)
        End Function
    End Class 'end xFunc
    '
End Module
