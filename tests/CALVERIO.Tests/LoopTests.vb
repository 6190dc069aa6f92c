Imports System.Windows.Forms.DataVisualization.Charting

' Jobs 10 to 15: the Loop tab's design and simulation and the Scope tab, on a window that found no
' DC590 (these jobs work on the settings, not on the part).
Public Class LoopTests
    Implements IClassFixture(Of PlainWindow)
    Private ReadOnly f As Form51

    Sub New(w As PlainWindow)
        f = w.Form
        f.MainTabControl.SelectedTab = f.LoopTabPage
        f.LoopDesignSimTab.SelectedTab = f.DesignTabPage
    End Sub

    ' A plan: Fref, then the targets of outputs 0 and 1 with the other outputs off; Suggest.
    Private Function Plan(fref As String, out0 As String, out1 As String) As List(Of String)
        Type(f.FrefDsgnBox, fref)
        f.OutputsDsgnBox.SelectedIndex = 1
        Type(f.F0DsgnBox, out0)
        Type(f.F1DsgnBox, out1)
        For i = 2 To 4
            f.FoutDsgnBoxes(i).SelectedIndex = 0
        Next
        Return Closing(Sub() f.SuggestButton.PerformClick())
    End Function

    Private Function Outs() As Decimal()
        Return Enumerable.Range(0, 5).Select(Function(i) f.settings.CalcFoutMHz(i)).ToArray()
    End Function

    <Fact>
    Public Sub Job10_SuggestFindsDividersForThePlan()
        Plan("100", "250", "125")
        Assert.Equal({250D, 125D, 0D, 0D, 0D}, Outs())
        Assert.Equal(CStr(f.settings.N), f.NDsgnBox.Text)
        Assert.StartsWith("250.000", f.Fout0CalcBox.Text)
        f.RDsgnLockBox.Checked = True
        Type(f.RDsgnBox, "2")
        Plan("122.88", "491.52", "245.76")
        f.RDsgnLockBox.Checked = False
        Assert.Equal(2UI, f.settings.R)
        Assert.Equal({491.52D, 245.76D, 0D, 0D, 0D}, Outs())
        Assert.Contains("Solution Not Found.", Plan("100", "250", "249").Last())
    End Sub

    <Fact>
    Public Sub Job11_LoopFilterDesignAndBandwidthSuggestion()
        Plan("100", "250", "125")
        Assert.NotEqual("NA", f.BWNoiseDsgnBox.Text)
        Raise(f.BWNoiseDsgnBox, "OnDoubleClick", EventArgs.Empty)
        Assert.Equal(CDbl(f.BWNoiseDsgnBox.Text), f.settings.BWgoalKHz)
        Type(f.BWDsgnBox, "100")
        Dim parts As New List(Of String)
        For Each b In {f.FilterType1Button, f.FilterType2Button}
            b.Checked = True
            Closing(Sub() f.LoopDesignButton.PerformClick())
            With f.settings.FiltParams(f.settings.FiltType)
                Assert.Equal(CInt(b.Name(10).ToString()), CInt(f.settings.FiltType))
                Assert.True(.RzOhms > 0 And .CpNF > 0 And .CiNF > 0)
                Assert.Equal(f.stringRound(.RzOhms, 4, False, False), f.RzDsgnBox.Text)
            End With
            parts.Add(f.FiltValsTextBox.Text)
        Next
        Assert.DoesNotContain("R1:", parts(0))
        Assert.Contains("R1:", parts(1))
        Type(f.BWDsgnBox, "9000")
        Assert.Contains(Closing(Sub() f.LoopDesignButton.PerformClick()), Function(m) m.Contains("Loop Bandwidth Too High"))
        Type(f.BWDsgnBox, "100")
    End Sub

    <Fact>
    Public Sub Job12_CalculatedValuesFollowTheDesign()
        Plan("100", "250", "125")
        Closing(Sub() f.CalcFreqUpdateButton.PerformClick())
        With f.settings
            Assert.Equal(f.stringRound(.CalcFvcoMHz, 8, False, False, False), f.FvcoCalcBox.Text)
            Assert.Equal(f.stringRound(.CalcFcalMHz * 1000, 4, False, False, False), f.FcalCalcBox.Text)
            Assert.Equal(f.stringRound(.CalcKvcoMHzV, 4, False, False, False), f.KvcoCalcBox.Text)
            Assert.StartsWith("125.000", f.Fout1CalcBox.Text)
            Assert.Equal("PwrDwn", f.Fout2CalcBox.Text)
        End With
        Assert.Same(f.SimTabPage, f.LoopDesignSimTab.SelectedTab)
        Assert.True(f.plotChart1.Series.Count > 0)
    End Sub

    <Fact>
    Public Sub Job13_NoiseParametersAndDelayDesignBoxes()
        Dim p As Integer = f.settings.PartIndex
        Type(f.VCOPnBox, "-120")
        Type(f.RefPnBox, "-150")
        Assert.Equal({-120.0, -150.0}, {f.settings.VCOparamsA(p).LmDBc, f.settings.REFparams.LmDBc})
        Type(f.VCONoiseFloorBox, "-50")
        Assert.Equal(-100.0, f.settings.VCOparamsA(p).LmFloorDBc)
        f.SyncMDDsgnBox.SelectedIndex = 1
        f.Sync1DsgnBox.SelectedIndex = 1
        f.DlyTargUnit1Box.SelectedIndex = 0
        Type(f.DlyTarg1DsgnBox, "300")
        Assert.Equal(255.0, f.settings.DlyTarg(1))
        f.Sync1DsgnBox.SelectedIndex = 0
        Assert.Equal({"NA", 0.0}, {f.DlyTarg1DsgnBox.Text, f.settings.DlyTarg(1)})
    End Sub
End Class
