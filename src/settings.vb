Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Public Module settings      'Parameters that define the settings for the synthesizer

    Dim dC As New devConst
    Dim tmp As Double
    Dim tmpDec As Decimal
    Dim tmpI As Integer


    Public Sub initConstSettings(ByRef settings As settingsClass)
        'Load CONSTANT settings initial values.  This subroutine need only be called once, unless the device characteristic are being altered.
        Dim vcoA As oscSettings

        With settings
            vcoA = .VCOparamsA(0)               'Preserves original 10M VCO settings
            ReDim .VCOparamsA(2)                'Re-dim the array to 3, one VCO for each entry of dC.PARTIDS
            .VCOparamsA(0) = vcoA
            With .VCOparamsA(0)                'VCO A (424 - 591 MHz)
                .FreqMinMHz = dC.FVCOMINMHZ(0)
                .FreqMaxMHz = dC.FVCOMAXMHZ(0)
                .KvcoMin = dC.KVCOMIN(0)
                .KvcoMax = dC.KVCOMAX(0)
                .Freq0Lm = dC.F0LMMHZ(0)
                .LmDBc = dC.LM(0)
                .LmFloorDBc = dC.LMFLOOR(0)
                .LmOffsetKHz = dC.FOFFKHZ(0)
                .Freq1fKHz = dC.F1FKHZ(0)
            End With
            With .VCOparamsA(1)                 'VCO B (591 - 710 MHz)
                .FreqMinMHz = dC.FVCOMINMHZ(1)
                .FreqMaxMHz = dC.FVCOMAXMHZ(1)
                .KvcoMin = dC.KVCOMIN(1)
                .KvcoMax = dC.KVCOMAX(1)
                .Freq0Lm = dC.F0LMMHZ(1)
                .LmDBc = dC.LM(1)
                .LmFloorDBc = dC.LMFLOOR(1)
                .LmOffsetKHz = dC.FOFFKHZ(1)
                .Freq1fKHz = dC.F1FKHZ(0)
            End With
            .VCOparamsA(2) = .VCOparamsA(0)     'The third part, dC.PARTIDS(2) "(unknown)", has no VCO data of its own: it uses VCO A, as at start-up
            .LmNormIcpBase = Val(My.Resources.LmNormIcpBase)
            .LmNormIcpSlope = Val(My.Resources.LmNormIcpSlope)
            .LmNormIntBase = Val(My.Resources.LmNormIntBase)
            .LmNormFvcoBase = Val(My.Resources.LmNormFvcoBase)
            .LmNorm1fBase = Val(My.Resources.LmNorm1f)
            .LmOut100MHz(0) = Val(My.Resources.LmOut0Floor100MHz)
            .LmOut100MHz(1) = Val(My.Resources.LmOut1Floor100MHz)

            With .FiltParams(1)                               'Exception for 3rd order filters since we only use R1
                .LoopFactZero = Val(My.Resources.LoopFactZeroFilt1)
                .LoopFactP1 = Val(My.Resources.LoopFactP1Filt1)
                .LoopFactP2 = Val(My.Resources.LoopFactP1Filt1)
                .R1Fact = Val(My.Resources.R1FactFilt2)
            End With

            With .FiltParams(2)
                .R1Fact = Val(My.Resources.R1FactFilt2)
                .LoopFactZero = Val(My.Resources.LoopFactZeroFilt2)
                .LoopFactP1 = Val(My.Resources.LoopFactP1Filt2)
                .LoopFactP2 = Val(My.Resources.LoopFactP2Filt2)
                .R1Fact = Val(My.Resources.R1FactFilt2)
            End With

            With .FiltParams(3)
                .R1Fact = Val(My.Resources.R1FactFilt3)
                .LoopFactZero = Val(My.Resources.LoopFactZeroFilt3)
                .LoopFactP1 = Val(My.Resources.LoopFactP1Filt3)
                .LoopFactP2 = Val(My.Resources.LoopFactP2Filt3)
                .QP2 = Val(My.Resources.QP2Filt3)
                .R1Fact = Val(My.Resources.R1FactFilt3)
            End With
        End With
    End Sub

    Public Sub initVarSettings(ByRef settings As settingsClass, ByRef dC As devConst)
        'Load VARIABLE settings initial values
        Dim i As Short

        With settings
            With .REFparams        'Note: This is the contribution of the synth only.  FO4370 not applicable here.
                .LmDBc = Val(My.Resources.RefLM)
                .LmFloorDBc = Val(My.Resources.RefLMFloor)
                .LmOffsetKHz = Val(My.Resources.RefFOff)
                .Freq1fKHz = Val(My.Resources.Ref1F)
            End With
            .FrefSysMHz = Val(My.Resources.FrefSys)
            .R = My.Resources.R
            .N = My.Resources.N
            .B = My.Resources.B
            .CP = My.Resources.CP
            .ICPmA = Val(dC.CPList(.CP))

            .FILT = My.Resources.FILT
            .LKWIN = My.Resources.LKWIN

            .R_Lock = (My.Resources.R_Lock = "True")
            .N_Lock = (My.Resources.N_Lock = "True")
            .P_Lock = (My.Resources.P_Lock = "True")
            .B_Lock = (My.Resources.B_Lock = "True")
            .FILT_Lock = (My.Resources.FILT_Lock = "True")
            .LKWIN_Lock = (My.Resources.LKWIN_Lock = "True")
            .AutoCAL = (My.Resources.AutoCAL = "True")
            .RecBW = (My.Resources.RecBW = "True")
            .EnAlerts = (My.Resources.EnAlerts = "True")

            For i = 1 To My.Resources.MaxFilt
                With .FiltParams(i)
                    .CpNF = Val(My.Resources.CpNF)
                    .CiNF = Val(My.Resources.CiNF)
                    .RzOhms = Val(My.Resources.RzOhms)
                    .C2NF = Val(My.Resources.C2NF)
                    .L1UH = Val(My.Resources.L1UH)
                    .R1Ohms = Val(My.Resources.R1Ohms)
                    .FiltType = i
                    .BW = 0
                End With
            Next

            .L1_Lock = (My.Resources.L1_Lock = "True")

            .FiltType = Int(Val(My.Resources.FilterType))
            .FrefMHz = Val(My.Resources.Fref)
            .OutputDsgnSel = Val(My.Resources.OutputSel)

            .FoutMHz(0) = Val(My.Resources.Fout0)
            .FoutMHz(1) = Val(My.Resources.Fout1)
            .FoutMHz(2) = Val(My.Resources.Fout2)
            .FoutMHz(3) = Val(My.Resources.Fout3)
            .FoutMHz(4) = Val(My.Resources.Fout4)

            .BWgoalKHz = Val(My.Resources.BWgoal)

            .GraphStart = Val(My.Resources.GraphStart)
            .GraphStop = Val(My.Resources.GraphStop)
            .GraphPoints = Val(My.Resources.GraphPoints)
            .GraphLogX = (My.Resources.GraphLogX = "True")
            .GraphYAuto = (My.Resources.GraphYAuto = "True")
            .GraphYMax = Val(My.Resources.GraphYMax)
            .GraphYMin = Val(My.Resources.GraphYMin)
            .GraphYDivisions = Val(My.Resources.GraphYDivisions)

            .SyncMD = 1
            For i = 0 To 4
                .Sync(i) = 1
                .DlyTarg(i) = 0
            Next
            For i = 0 To 6
                .OutputPlotEn(i) = True
            Next
        End With

    End Sub

    Public Function loadNoiseData(ByRef form As OpenFileDialog, ByRef settings As settingsClass, ByRef IOType As Int16) As Boolean
        'Load greyscale data from text file
        Dim nData As New plotting.plotData
        Dim lineFields() As String
        Dim p As Int16

        loadNoiseData = False

        If (form.FileName = "") Then Return True

        nData.numPoints = 2000
        nData.numSeries = 1

        Dim parser As FileIO.TextFieldParser = New Microsoft.VisualBasic.FileIO.TextFieldParser(form.FileName)

        With parser
            .CommentTokens = New String() {"#", "'", "/"}
            .SetDelimiters(New String() {",", " ", vbTab})
            .TrimWhiteSpace = True

            ''Loop through file line-by-line
            Try
                p = 0
                Do While (.EndOfData = False)
                    If (p > 2000 - 2) Then
                        MsgBox("Number of points exceeds 2000." & vbCrLf & "Import terminated.")
                        .Close()
                        Exit Do
                    End If

                    lineFields = .ReadFields()
                    loadNoiseData = parseNoiseLine(lineFields, nData, p)
                    If (loadNoiseData = True) Then Exit Do
                    p += 1
                Loop

                If (loadNoiseData = False) Then
                    Select Case IOType
                        Case 0                                                          'Import reference noise
                            settings.RefNoise.copyData(nData, p, 0)
                        Case 1                                                          'save VCO noise data
                        Case Else
                    End Select
                End If

            Catch ex As FileIO.MalformedLineException
                MsgBox("Unable to read line " & ex.Message & vbCrLf & "Exiting ...")
                loadNoiseData = True
            End Try
        End With
        Return loadNoiseData

    End Function

    Private Function parseNoiseLine(ByRef lineFields As String(), ByRef pData As plotting.plotData, ByRef point As Int32) As Boolean
        Dim iField, fieldNum As Int16
        Dim val As Double

        parseNoiseLine = False
        fieldNum = 0
        For iField = 0 To lineFields.Length - 1
            If (lineFields(iField) <> "") Then
                val = Form51.parseDbl(lineFields(iField))
                Select Case fieldNum
                    Case 0                  'X-values in ascending order
                        If (val <= 0) Or (val >= 1000000000) Then
                            MsgBox("X-value out of range at data point " & Format(point) & vbCrLf & "Exiting ...")
                            Return True
                        End If
                        pData.xVals(point) = val
                    Case 1                  'Y-values, assume greyscale 1
                        If (val > 0) Or (val < -300) Then
                            MsgBox("Y-value out of range at data point " & Format(point) & vbCrLf & "Exiting ...")
                            Return True
                        End If
                        pData.yVals(0)(point) = val
                End Select
                fieldNum += 1
            End If
            If (fieldNum >= 2) Then Exit For
        Next

        'Catch errors
        If ((point > 1) AndAlso (pData.xVals(point) < pData.xVals(point - 1))) Then MsgBox("X-value not in increasing order at point " & Format(point) & vbCrLf & "Exiting ...") : Return True
    End Function

    Public Function saveNoiseData(ByRef form As SaveFileDialog, ByRef settings As settingsClass, ByRef IOType As Int16) As Boolean
        Dim nData As New plotting.plotData
        Dim lineStr As String
        Dim p, s As Int16
        Dim streamWriter As System.IO.StreamWriter = Nothing

        saveNoiseData = False

        If (form.FileName = "") Then Return True

        Select Case IOType
            Case 0
                nData = plotting.plotRefNoise(Nothing, settings, False)
                s = 0
            Case 1
                nData = plotting.plotVCONoise(Nothing, settings, False)
                s = 0
            Case 2
                nData = plotting.plotTotalNoise(Nothing, settings, False)
                s = 0
        End Select

        Try
            streamWriter = My.Computer.FileSystem.OpenTextFileWriter(form.FileName, False)

            'write out header
            For p = 0 To nData.titles.Length - 1
                lineStr = "# " & nData.titles(p)
                lineStr = Replace(lineStr, vbCrLf, vbCrLf & "# ")
                streamWriter.WriteLine(lineStr)
            Next

            'Write labels
            lineStr = "# freq(Hz) "
            If (IOType = 2) Then
                For s = 0 To 4
                    If (settings.OutputPlotEn(s) = True) Then
                        lineStr = lineStr & vbTab & nData.seriesNames(s) & "(dBc)"
                    End If
                Next
            Else
                lineStr = lineStr & vbTab & nData.seriesNames(s) & "(dBc)"
            End If
            streamWriter.WriteLine(lineStr)

            For p = 0 To nData.numPoints - 1
                lineStr = Format(nData.xVals(p), "#.000")
                If (IOType = 2) Then
                    For s = 0 To 4
                        If (settings.OutputPlotEn(s) = True) Then
                            lineStr = lineStr & vbTab & Format(nData.yVals(s)(p), "#.000")
                        End If
                    Next
                Else
                    lineStr = lineStr & vbTab & Format(nData.yVals(s)(p), "#.000")
                End If
                streamWriter.WriteLine(lineStr)
            Next

        Catch ex As ArgumentException
            MsgBox("Unable to write, " & ex.Message & vbCrLf & "Exiting ...")

        Finally
            If (streamWriter IsNot Nothing) Then streamWriter.Close()

        End Try

        Return saveNoiseData

    End Function
    Public Function saveRegVals(ByRef form As SaveFileDialog, ByRef Regs6951 As CALVERIO) As Boolean
        'Save data (settings) to text file
        Dim streamWriter As System.IO.StreamWriter = Nothing
        Dim heading As String
        Dim lineStr As String
        Dim i As Int16

        saveRegVals = False
        heading = "#" & vbCrLf
        Form51.Regs6951.AutoRead = False

        If (form.FileName <> "") Then
            Try
                streamWriter = My.Computer.FileSystem.OpenTextFileWriter(form.FileName, False)
                lineStr = "# All values in Hexadecimal" & vbCrLf & heading
                lineStr = lineStr & "# Register values from 0x00 to " & String.Format("0x{0:x2}:", &H13) & vbCrLf & "#"
                streamWriter.WriteLine(lineStr)

                With Regs6951
                    .AutoRead = False
                    lineStr = String.Format("0x{0:x2}", .regs(0))
                    For i = 1 To &H13
                        lineStr = lineStr & String.Format(", 0x{0:x2}", .regs(i))
                    Next
                    streamWriter.WriteLine(lineStr)

                    lineStr = vbCrLf & heading & "# Addr " & vbTab & "Value" & vbCrLf & "#"
                    streamWriter.WriteLine(lineStr)
                    For i = 0 To &H13
                        lineStr = String.Format("0x{0:x2}", i) & " " & vbTab
                        lineStr = lineStr + String.Format("0x{0:x2}", .regs(i))
                        streamWriter.WriteLine(lineStr)
                    Next
                End With

            Catch ex As ArgumentException
                MsgBox("Unable to write, " & ex.Message & vbCrLf & "Exiting ...")

            Finally
                If (streamWriter IsNot Nothing) Then streamWriter.Close()

            End Try

        Else
            saveRegVals = True
        End If

        Return saveRegVals

    End Function

    Public Sub loadSettingsFromFile(ByRef form As OpenFileDialog, ByRef settings As settingsClass, ByRef regs6951 As CALVERIO)
        'Load settings from binary file
        Dim formatter As New BinaryFormatter With {.Binder = New settingsFileBinder}
        Dim fStream As FileStream
        Dim i As Int16
        Dim n As Integer
        Dim oldSettings As New settingsClass

        fStream = Nothing
        oldSettings = settings

        If (form.FileName <> "") Then
            Try
                fStream = form.OpenFile()
                If (fStream IsNot Nothing) Then
                    settings = formatter.Deserialize(fStream)
                    fStream.Close()

                    With settings
                        If (.VCOparamsA Is Nothing) Then .VCOparamsA = oldSettings.VCOparamsA
                        initConstSettings(settings)

                        For i = 0 To &H13
                            regs6951.AutoWrite = False
                            regs6951.regs(i) = .Regs(i)
                        Next
                        regs6951.EEpartIndex = .PartIndex

                        'Older files may not have the filter types set
                        If (.FiltParams(1).FiltType = 0) Then
                            For i = 1 To CInt(My.Resources.MaxFilt)
                                .FiltParams(i).FiltType = i
                            Next
                        End If

                        If (.RefNoise Is Nothing) Then .RefNoise = oldSettings.RefNoise
                        If (.OINV Is Nothing) Then .OINV = oldSettings.OINV

                        If (.OutputPlotEn.Length <> oldSettings.OutputPlotEn.Length) Then
                            n = .OutputPlotEn.Length
                            For i = 0 To n - 1
                                oldSettings.OutputPlotEn(i) = .OutputPlotEn(i)
                            Next
                            .OutputPlotEn = oldSettings.OutputPlotEn
                        End If

                        .CalcAll()

                        If (.msgStrings Is Nothing) Then
                            .msgStrings = oldSettings.msgStrings
                            ReDim .msgStrings(0)
                            .msgStrings(0) = ""
                        End If

                        'Show messages stored with the file
                        n = .msgStrings.Length
                        If (n > 0) AndAlso Not (n = 1 And .msgStrings(0) = "") Then
                            If (n > 1) Then
                                msgForm.setFileMsgRTextBox.Lines = .msgStrings
                                .msgStrings(0) = msgForm.setFileMsgRTextBox.Rtf
                            Else
                                msgForm.setFileMsgRTextBox.Rtf = .msgStrings(0)
                            End If
                            msgForm.Show()
                        End If
                    End With
                End If

            Catch ex As Exception
                MsgBox("Unable to open file for reading...")

            Finally
                If (fStream IsNot Nothing) Then fStream.Close()

            End Try
        End If

    End Sub

    ' A settings file may hold only the types that saveSettingsToFile writes; any other type stops the load.
    Private Class settingsFileBinder
        Inherits Runtime.Serialization.SerializationBinder
        Private Shared ReadOnly fileTypes As Type() = {GetType(settingsClass), GetType(oscSettings), GetType(filtSettings), GetType(plotting.plotData), GetType(Font), GetType(FontStyle), GetType(GraphicsUnit), GetType(Color), GetType(DataVisualization.Charting.ChartDashStyle)}

        Public Overrides Function BindToType(ByVal assemblyName As String, ByVal typeName As String) As Type
            For Each fileType As Type In fileTypes
                If (typeName = fileType.FullName) Then Return fileType
            Next
            Throw New Runtime.Serialization.SerializationException(typeName & " is not a settings type")
        End Function
    End Class

    Public Sub saveSettingsToFile(ByRef form As SaveFileDialog, ByRef settings As settingsClass, ByRef regs6951 As CALVERIO)
        'Save settings to binary file
        Dim formatter As New BinaryFormatter
        Dim fStream As FileStream = Nothing
        Dim i As Integer

        For i = 0 To &H13
            regs6951.AutoRead = False
            settings.Regs(i) = regs6951.regs(i)
        Next

        With settings
            ReDim .msgStrings(0)
            .msgStrings(0) = ""
        End With

        If (form.FileName <> "") Then
            Try
                fStream = form.OpenFile()
                If (fStream IsNot Nothing) Then formatter.Serialize(fStream, settings)

            Catch ex As Exception
                MsgBox("Unable to open file for writing...")

            Finally
                If (fStream IsNot Nothing) Then fStream.Close()

            End Try
        End If

    End Sub

    <Serializable()> _
    Public Structure filtSettings            'Filter settings, design independent
        Dim CiNF As Double                   'Ci 
        Dim CpNF As Double                   'Cp
        Dim RzOhms As Double                 'Rz
        Dim C2NF As Double                   'C2
        Dim R1Ohms As Double                 'R1
        Dim L1UH As Double                   'L1
        Dim C3NF As Double
        Dim R2Ohms As Double
        Dim LoopFactZero As Double
        Dim LoopFactP1 As Double
        Dim LoopFactP2 As Double
        Dim LoopFactP3 As Double
        Dim R1Fact As Double
        Dim R2Fact As Double
        Dim QP2 As Double
        Dim FiltType As Byte                 ' Filt:      0 = "DPLL Off",       1 = "Passive 2 (no filter)",2 = "Passive 2 Filter",3 = "Passive 3 Filter", Part must be 6951-2!
        Dim BW As Double
    End Structure

    <Serializable()> _
    Public Structure oscSettings
        'Oscillator characteristics, initialized at beginning of program
        'All frequencies in MHz unless indicated
        Dim Freq0Lm As Double                'Baseline frequency to reference Lm (typ 100MHz)
        Dim LmDBc As Double                  'True open-loop Lm of oscillator
        Dim LmOffsetKHz As Double            'Reference offset frequency (typ 100kHz)
        Dim Freq1fKHz As Double              'Baseline offset frequency for 1f noise (typ 1000kHz)
        Dim LmFloorDBc As Double            'Lm noise floor
        Dim FreqMinMHz As Double             'Min/max VCO frequencies over temp (gold unit)
        Dim FreqMaxMHz As Double
        Dim KvcoMin As Double                'min/max vco Kv at min/max temp (gold unit)
        Dim KvcoMax As Double
    End Structure

    <Serializable()> _
    Public Class settingsClass   'Master boards settings 

        'These properties were too complex to deal with during serialization as simple loop settings.
        Public VCOparams As oscSettings                  'DC1970 Generic VCO settings
        Public VCOparamsA(2) As oscSettings              'Array of VCO/resonator models; A = OBDEREN1255-x (10M), B = OBDEREN6946(600MHz), C = the unknown part (a copy of A)
        Public REFparams As oscSettings                  'Reference Oscillator settings

        'Properties that depend on other properties.  (Readonly? To prevent setting)
        Dim pFrefMHz As Decimal                     'Frequency into reference buffer after doubler/divider if present
        Dim pFpfdMHz As Decimal                     'Phase detector frequency(pre-divider)
        Dim pFvcoMHz As Decimal                     'Calculated VCO frequency
        Dim pFpdivMHz As Decimal                    'Intermediate pre-divided frequency before output dividers
        Dim pFoutMHz(4) As Decimal                  'Target output frequencies as desired by user, given FvcoMHz, Nint, R
        Dim pFoutCalcMHz(4) As Decimal              'Achievable calculated output frequencies, Fpdiv/Mout
        Dim pFcalMHz As Double                      'Calibration frequency (for B-cal) 

        Dim pInputsChanged As Boolean               'True if input values have changed but not recalculated 
        Dim pDoCalc As Boolean                      'True if output parameters must be calculated

        'Design and plotting settings
        Public FrefSysMHz As Double                 'User entered reference frequency after doubler/divider frequency
        Public OutputDsgnSel As Byte                '0 = "(device specified)",1 = "CALVERIO-1",2 = "CALVERIO-2",3 = "CALVERIO-3",4 = "CALVERIO-4", Part must be 6951-2!
        Public BWgoalKHz As Double                  '(kHz) Target loop bandwidth to find optimal desing point for given filter
        Public GraphStart As Double                 '(Hz) Target start frequency for 
        Public GraphStop As Double                  '(Hz) Target stop frequency for 
        Public GraphPoints As Int32                 'Target number of points (points per decade if logscale, otherwise points per sweep)
        Public GraphLogX As Boolean                 'True for logscale graph in x axis
        Public GraphYAuto As Boolean                'True for YMax = max of data, YMin adjusted to keep same number of divisions and a multiple of 5 dBc
        Public GraphYMax As Double
        Public GraphYMin As Double
        Public GraphYDivisions As Int16
        Public OutputPlotEn(6) As Boolean           'Boolean to select individual state to plot for plotTotalNoise()

        'Control register settings
        Dim pN As UInt32                            'VCO(feedback) divider 'N'.  (0b100 = 4 is lowest allowable value)
        Dim pR As UInt32                            'PFD(reference) divider 'R'
        Dim pRAO As Byte                            'Range outside of...  Determines if calculation should account for M and P divider
        Public SN As Byte                           'Enable synchronization mode for N divider
        Public SR As Byte                           'Enable synchronization mode for R divider
        Dim pM(4) As UInt32                         'Output dividers, indexed 0-4
        Dim pP As Byte                              'Prescaler index (Prescaler divider = 20 + 2 * (PList))
        Public DlyMD As Byte                        'Enable delay mode, Delay blocks act as (M+1)-clock cycle delay if enabled, 0-4
        Public DlyTarg(4) As Double                 'Target delay in units specified by DlyTargUnit() in time or degrees
        Public DlyTargUnit(4) As Byte               'Delay target units:   0 = "ps",   1 = "°",      2 = "ns"
        Public DLY(4) As Byte                       'Delay counts, is mod((M+1),256) if DlyMD = 1, otherwise M+1
        Public SyncMD As Byte                       'Enable synchronization mode, 5-bit register selecting outputs subject to M resetting, excl FLx
        Public Sync(4) As Byte                      '0 = "Disabled",   1 = "Enabled",     2 = "Always drive FL". Drive FL pin when: SyncMD = 0 and Sync(i) = 2
        Public SyncEn(4) As Byte                    'index(0) = ("Disabled", "Enabled");    0 = Output disabled (Dirty VCO noise would go here)
        Public OINV(4) As Byte                      'Invert Output. index(0) = ("Disabled", "Enabled")
        Dim pB As Byte                              'Calibration divider 'B' index
        Dim pBcount As UInt16                       'Calibration divider 'B', 0 = "2",   1 = "4",   2 = "8",   3 = "16",   4 = "32",   5 = "64", Note: B count may be different than N count in some applications
        Public FILT As Byte                         '3-bit LSB address selecting loop filter topology/component values
        Public LKWIN As Byte
        Public CP As Byte                           'Charge pump current.  0 = "100uA", 1 = "200uA", 2 = "400uA", 3 = "1600uA"
        Public ICPmA As Double

        'Property that depends on values of array
        Public FiltParams(My.Resources.MaxFilt) As filtSettings    'Based on selections filt and loopbw, we are setting:  
        '6951-2
        '   Filt 1: FiltType = 1 "Passive Filter 2" (C2 shorted). L1 = 0, NF AC 1206 55nH inductor, Loop Bandwidth = from typ 0.5kHz up to 1% of FREF/2
        '   Filt 2: FiltType = 2 "Passive Filter 2" (C2 stuffed). C2 = 0.01uF, L1 = 0, NF AC 1206 55nH inductor, Loop Bandwidth = from typ 0.5kHz up to 1% of FREF/2
        '   Filt 3: FiltType = 3 "Passive Filter 3" (C3 and R2). L1 = 0, C2 = 0.01uF, R2 =  100ohm, C3 = 0.01uF, NF AC 1206 55nH inductor, Loop Bandwidth = from typ 0.5kHz up to 1% of FREF/2
        '6951-4
        '   Filt 1: FiltType = 1 "Passive Filter 2" (C2 shorted). L1 = 0, NF AC 1206 55nH inductor, Loop Bandwidth = from typ 0.5kHz up to 1% of FREF/4
        '   Filt 2: FiltType = 2 "Passive Filter 2" (with C2). C2 = 0.01uF, L1 = 0, External inductor 220nH, Loop Bandwidth = from typ 1kHz up to 1% of FREF/4
        '   Filt 3: FiltType = 3 "Passive Filter 3" (with C3 and R2). L1 = 0, C2 = 0.01uF, R2 =  100ohm, C3 = 0.01uF, External inductor 220nH, Loop Bandwidth = from typ 1kHz up to 1% of FREF/4

        Dim pLmNorm As Double
        Public LmNormIntBase As Double              'Lm = LmNormIcpBase - 10*log10(ICP/0.0016)
        Public LmNormIcpBase As Double              'LmNorm intrinic baseline value at 1600 uA
        Public LmNormIcpSlope As Double             '10dB/decade for filter = charge pump + buffer output noise
        Public LmNormFvcoBase As Double             'Norminal frequency for LmNorm1f value

        'Caculated from LmNorm value
        Public LmNorm1fBase As Double
        Public LmOut100MHz(1) As Double             'Lm baseline reference values 

        Public L1_Lock As Boolean                   'L1 inductor is locked (not changed) during initialization
        Public FiltType As Byte                     ' Filt:      0 = "DPLL Off",       1 = "Passive 2 (no filter)",2 = "Passive 2 Filter",3 = "Passive 3 Filter", Part must be 6951-2!
        Dim pUseVCONoise As Boolean                 'True to use VCO noise data from file
        Dim pUseRefNoise As Boolean                 'True to use reference noise data from file
        Public RefNoiseImported As Boolean          'True if reference noise has been imported

        'Booleans to track if certain parameters are locked (cannot be automatically changed)
        Public R_Lock As Boolean
        Public N_Lock As Boolean
        Public P_Lock As Boolean
        Public M_Lock(4) As Boolean
        Public B_Lock As Boolean
        Public FILT_Lock As Boolean
        Public LKWIN_Lock As Boolean

        Public AutoCAL As Boolean
        Public RecBW As Boolean
        Public EnAlerts As Boolean
        Public Regs(&H13) As UInt16
        Public RefNoise As New plotting.plotData        'Imported reference Lm noise data to apply to output Lm calculations
        Public msgStrings(0) As String                  'Multi-line messages.
        Public PartIndex As Short

        Public Sub CalcAll()        'Calculate values of frequencies to reduce execution time, set boolean values
            pInputsChanged = False
            pDoCalc = True
            tmp = CalcFpfdMHz
            tmp = CalcFcalMHz
            tmp = CalcFvcoMHz
            tmp = CalcFpdivMHz
            For tmpI = 0 To 4
                tmp = CalcFoutMHz(tmpI)
            Next
            pDoCalc = False
        End Sub

        Public Sub New()
            Dim dC As New devConst
            msgStrings(0) = ""
            pInputsChanged = True
            pDoCalc = False
            pUseRefNoise = False
            pUseVCONoise = False
            RefNoiseImported = False
        End Sub

        '-------------------------------------- Output divider Properties -------------------------------------------------------------------
        ' Output divider N value, range 4-2046 (unlimited)
        Public Property N() As UInt32
            Get
                Return pN
            End Get
            Set(ByVal value As UInt32)
                If (value <> pN) Then pN = value : pInputsChanged = True
            End Set
        End Property

        ' R divider value, (1 - 16383)
        Public Property R() As UInt32
            Get
                Return pR
            End Get
            Set(ByVal value As UInt32)
                If (value <> pR) Then pR = value : pInputsChanged = True
            End Set
        End Property

        ' RAO switch value,  0 = "Disable M", 1 = "Enable M" 
        Public Property RAO() As Byte
            Get
                Return pRAO
            End Get
            Set(ByVal value As Byte)
                If (value <> pRAO) Then
                    If (value > 0) Then pRAO = 1 Else pRAO = 0
                    pInputsChanged = True
                End If
            End Set
        End Property

        ' P prescaler index, prescale divider = 20 + 2 * P = 20 to 30. (10 choices)  PList(4) = ("4/5","5/6","6/7","7/8","8/9", "16/17", "32/33", "64/65", "128/129", "256/257")
        Public Property P() As Byte
            Get
                Return pP
            End Get
            Set(ByVal value As Byte)
                If (value <> pP) Then pP = value : pInputsChanged = True
            End Set
        End Property

        ' Output prescale divider value, 0 = 20/21 = 0.952, ..., 10 = 40/41 = 0.976
        Public ReadOnly Property Pcount() As Double
            Get
                If (CInt(pP) < dC.PDListDbl.Length And CInt(pP) >= 0) Then
                    Return dC.PDListDbl(pP)
                Else
                    Return 0
                End If
            End Get
        End Property
        
        ' Mout1-5 output divider index, Divider ratio (M) is power of 2, 0 = 1, 1 = 2, 2 = 4, 3 = 8, 4 = 16, ..., 11 = 4096  MList(11) = ("1", "2", "4", "8", "16", "32", "64", "128", "256", "512", "1024", "2048")
        Public Property M(ByVal index As Short) As UInt32
            Get
                Return pM(index)
            End Get
            Set(ByVal value As UInt32)
                If (value <> pM(index)) Then pM(index) = value : pInputsChanged = True
            End Set
        End Property

        Public Property Marray() As UInt32()
            Get
                Return pM
            End Get
            Set(ByVal value As UInt32())
                pM = value : pInputsChanged = True
            End Set
        End Property
        Public Property MpoweredDown(ByVal index As Short) As Boolean
            Get
                If (CLng(pM(index)) < dC.MDListDbl.Length) Then Return False Else Return True
            End Get
            Set(ByVal value As Boolean)
                If (value = True) Then
                    pM(index) = dC.MDListDbl.Length
                Else
                    If (CLng(pM(index)) >= dC.MDListDbl.Length) Then pM(index) = 0
                End If
            End Set
        End Property

        ' Mout1-5 output divider count, Divider ratio in decimal form, e.g. 1, 2, 4, 8, 16, ..., 2048
        Default Public ReadOnly Property Mcount(ByVal index As Int16) As Double
            Get
                If (CLng(pM(index)) < dC.MDListDbl.Length And index >= 0) Then
                    Return dC.MDListDbl(pM(index))
                Else
                    Return 0
                End If
            End Get
        End Property

        ' B calibration divider value, 0 = B2 = 2, 1 = B4 = 4, 2 = B8 = 8, 3 = B16 = 16, 4 = B32 = 32, BList(6) = ("B2", "B4", "B8", "B16", "B32", "B64")
        Public Property B() As Byte
            Get
                Return pB
            End Get
            Set(ByVal value As Byte)
                If (value <> pB) Then
                    pB = value
                    If (CInt(pB) < dC.BDList.Length) And pB >= 0 Then pBcount = CInt(Val(dC.BDList(pB))) Else pBcount = 0
                    pInputsChanged = True
                End If
            End Set
        End Property

        ' B calibration divider integer value, 1 = B2 = 2, 2 = B4 = 4, 3 = B8 = 8, 16 = B16 = 16, 32 = B32 = 32, 64 = B64 = 64
        Public ReadOnly Property Bcount() As UInt16
            Get
                Return pBcount
            End Get
        End Property

        ' Set to true if we are using VCO noise
        Public Property UseVCONoise() As Boolean
            Get
                Return pUseVCONoise
            End Get
            Set(ByVal value As Boolean)
                pUseVCONoise = value
            End Set

        End Property

        ' Set to true if we are using reference noise
        Public Property UseRefNoise() As Boolean
            Get
                Return pUseRefNoise
            End Get
            Set(ByVal value As Boolean)
                pUseRefNoise = value
            End Set
        End Property

        '---------------------------------------------- Frequency-related properties ------------------------------------------------------------------
        ' Reference frequency at pad after optional frequency doubler/divider option (M/N value)
        Public Property FrefMHz() As Decimal
            Get
                Return pFrefMHz
            End Get
            Set(ByVal value As Decimal)
                If (value <> pFrefMHz) Then pFrefMHz = value : pInputsChanged = True
            End Set
        End Property

        'Desired output target frequencies.
        Public Property FoutMHz(ByVal index As Short) As Decimal
            Get
                Return pFoutMHz(index)
            End Get
            Set(ByVal value As Decimal)
                If (value <> pFoutMHz(index)) Then pFoutMHz(index) = value
            End Set
        End Property

        ' Desired output target frequency array property
        Public Property FoutMHzArray() As Decimal()
            Get
                Return pFoutMHz
            End Get
            Set(ByVal value As Decimal())
                pFoutMHz = value
            End Set
        End Property

        ' Calculated PFD frequency = FREF/R
        Public ReadOnly Property CalcFpfdMHz() As Decimal
            Get
                If (pInputsChanged) Then
                    CalcAll()
                ElseIf (pDoCalc) Then
                    If (pR > 0) Then pFpfdMHz = pFrefMHz / pR Else pFpfdMHz = 0
                End If
                Return pFpfdMHz
            End Get
        End Property

        ' Calculated VCO resonator frequency = FPFD * N * M * (1/P)
        Public ReadOnly Property CalcFvcoMHz() As Decimal
            Get
                If (pInputsChanged) Then
                    CalcAll()
                ElseIf (pDoCalc) Then
                    Select Case (pRAO)
                        Case 0
                            pFvcoMHz = pN * pFpfdMHz
                        Case Else
                            If (CLng(pM(0)) < dC.MDList.Length) Then
                                pFvcoMHz = pN * dC.PDListDbl(pP) * dC.MDListDbl(CInt(pM(0))) * pFpfdMHz
                            Else
                                pFvcoMHz = 0
                            End If
                    End Select
                End If
                Return pFvcoMHz
            End Get
        End Property

        ' pre-divided output frequency at output divider (FVCO/ P)
        Public ReadOnly Property CalcFpdivMHz() As Decimal
            Get
                If (pInputsChanged) Then
                    CalcAll()
                ElseIf (pDoCalc) Then
                    pFpdivMHz = pFvcoMHz / dC.PDListDbl(pP)
                End If
                Return pFpdivMHz
            End Get
        End Property

        ' Calculated Output Frequency = FPFD * N * P * (1/M)
        Public ReadOnly Property CalcFoutMHz(ByVal index As Short) As Decimal
            Get
                If (pInputsChanged) Then
                    CalcAll()
                ElseIf (pDoCalc) Then
                    If (CLng(pM(index)) < dC.MDListDbl.Length) Then
                        If (dC.MDListDbl(pM(index)) > 0 And dC.PDListDbl(pP) > 0) Then
                            pFoutCalcMHz(index) = pFpdivMHz / dC.MDListDbl(pM(index))
                        Else
                            pFoutCalcMHz(index) = 0
                        End If
                    Else
                        pFoutCalcMHz(index) = 0
                    End If
                End If
                Return pFoutCalcMHz(index)
            End Get
        End Property

        ' Calculated Calibration Frequency = FPFD / B
        Public ReadOnly Property CalcFcalMHz() As Double
            Get
                If (pInputsChanged) Then
                    CalcAll()
                ElseIf (pDoCalc) Then
                    If (pBcount > 0) Then pFcalMHz = pFpfdMHz / pBcount Else pFcalMHz = 0
                End If
                Return pFcalMHz
            End Get
        End Property

        'Calculated VCO KvcoV value (MHz/V), geometric mean of the min/max Kvco scaled to the VCO frequency.
        Public ReadOnly Property CalcKvcoMHzV() As Double
            Get
                Dim Kvco_MHzV As Double

                Kvco_MHzV = VCOparamsA(PartIndex).KvcoMin * VCOparamsA(PartIndex).KvcoMax
                If (Kvco_MHzV > 0) Then
                    Kvco_MHzV = Math.Sqrt(Kvco_MHzV)
                    Kvco_MHzV = Kvco_MHzV * CalcFvcoMHz / 100.0     'Kvco * fvco/fvconom = Kvco / 100 * FVCO
                    Return Kvco_MHzV
                Else
                    Return 0
                End If
            End Get
        End Property

        ' Calculated loop bandwidth in kHz has two different forms depending on RAO
        Public ReadOnly Property CalcBWkHz() As Double
            'Use this formula if the the VCO RAO = 1 (Out of range bit = 1) and the VCO = 1
            Get
                If (N > 0) Then
                    Select Case pRAO
                        Case 0
                            Return (ICPmA * FiltParams(FiltType).RzOhms * CalcKvcoMHzV) / (2.0 * Math.PI * N)
                        Case Else
                            If (CLng(pM(0)) < dC.MDList.Length) Then
                                Return (ICPmA * FiltParams(FiltType).RzOhms * CalcKvcoMHzV) / (2.0 * Math.PI * N * Pcount * Mcount(0))
                            Else
                                Return 0
                            End If
                    End Select
                Else
                    Return 0
                End If
            End Get
        End Property

        ' Calculated loop bandwidth (fpfd/bw(kHz) * 1000 = OSR) in kHz
        Public ReadOnly Property CalcOSR() As Double
            Get
                Return pFpfdMHz / CalcBWkHz * 1000.0
            End Get
        End Property

        ' Calculated Maximum OSR ratio
        Public ReadOnly Property CalcMaxOSR() As Double
            Get
                Return pFrefMHz / BWgoalKHz * 1000.0
            End Get
        End Property

        '-------------------------------------- Frequency-related properties and functions that depend on property values ------------------------------------------------------
        'Calculates and returns the VCO model's frequency noise given the current properties.
        Public Function CalcVCOLm() As Double
            Dim VCOdLm As Double

            VCOdLm = 20.0 * Math.Log10(CalcFvcoMHz / VCOparamsA(PartIndex).Freq0Lm)
            Return VCOparamsA(PartIndex).LmDBc + VCOdLm
        End Function

        'Calculates and returns the Lm for an output driver with respect to the current properties
        Public Function CalcOutLm(ByVal index As Int16) As Double
            Dim outindex As Int16

            If (index < 4) Then outindex = 0 Else outindex = 1
            Return LmOut100MHz(outindex) + plotting.dB10(CalcFoutMHz(index) / 100.0)
        End Function

        ''-------------------------------------- Noise-related properties ------------------------------------------------------
        Public ReadOnly Property LmNorm() As Double
            Get
                pLmNorm = plotting.sumPowDB(LmNormIcpBase - LmNormIcpSlope * Math.Log10(ICPmA), LmNormIntBase)
                Return pLmNorm
            End Get
        End Property

        Public ReadOnly Property LmNorm1f() As Double
            Get
                Dim Lm1f As Double

                Lm1f = LmNorm1fBase + LmNorm - LmNormIntBase
                Return Lm1f
            End Get
        End Property

        'Specifies whether to drive (FLx) pins. index(0) 0 = "Disabled", 1 = "Enabled", 2 = "Always drive FL"
        Public Property FlDrv(ByVal index As Short) As Byte
            Get
                Select Case (SyncMD = 0 And Sync(index) = 2)
                    Case True : Return 1
                    Case False : Return 0
                End Select
            End Get
            Set(ByVal value As Byte)
                Select Case (SyncMD = 0 And value > 0)
                    Case True : Sync(index) = 2
                    Case False : If (Sync(index) = 2) Then Sync(index) = 1
                End Select
            End Set
        End Property

    End Class

End Module
