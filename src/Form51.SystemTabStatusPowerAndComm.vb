#Region "Imports"
#End Region ' Imports

Partial Public Class Form51
    Inherits System.Windows.Forms.Form

#Region "Event Handlers"

    ' General event handler used when clicking a STAT LKWIN Box
    Private Sub LKWINBox_SelectedIndexChanged(Optional ByVal sender As System.Object = Nothing, _
        Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles LKWINBox.SelectedIndexChanged

        If SuspendEvents Then Return

        Dim OBDEREN As CALVERIO = Regs6951
        OBDEREN.AutoWrite = writePart   ' set the auto write feature of the part to match writePart

        ' A selection must exist. SelectedIndex is -1 when nothing is selected, which does not fit
        ' a Byte, and the conversion throws.
        Dim newval As Byte = LKWINBox.SelectedIndex ' load the LKWIN part with the new value that the user selected
        OBDEREN.LKWIN = newval

        ' After a write, the status registers are refreshed because the new setting may change
        ' them.
        If writePart Then RefreshStatButton_Click(Nothing, Nothing, True)
        OBDEREN = Nothing

    End Sub

    ' General event handler used to update an STAT LKWIN Box
    Private Sub updateLKWINBox(ByVal readPart As Boolean)

        Dim OBDEREN As CALVERIO = Regs6951
        OBDEREN.AutoRead = readPart

        ' The register value is used directly as an index into LKWINList, so it must lie within
        ' that list.
        LKWINBox.Text = dC.LKWINList(OBDEREN.LKWIN)
        OBDEREN = Nothing

    End Sub


    ' General event handler used when clicking a STAT LKCT Box
    Private Sub LKCTBox_SelectedIndexChanged(Optional ByVal sender As System.Object = Nothing, _
        Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles LKCTBox.SelectedIndexChanged

        If SuspendEvents Then Return

        Dim OBDEREN As CALVERIO = Regs6951
        OBDEREN.AutoWrite = writePart   ' set the auto write feature of the part to match writePart

        Dim newval As Byte = LKCTBox.SelectedIndex  ' load the LKCT part with the new value that the user selected
        OBDEREN.LKCT = newval

        If writePart Then RefreshStatButton_Click(Nothing, Nothing, True)
        OBDEREN = Nothing

    End Sub
    ' General event handler used to update an STAT LKCT Box
    Private Sub updateLKCTBox(ByVal readPart As Boolean)

        Dim OBDEREN As CALVERIO = Regs6951
        OBDEREN.AutoRead = readPart

        ' The register value is used directly as an index into LKCTList, so it must lie within
        ' that list.
        LKCTBox.Text = dC.LKCTList(OBDEREN.LKCT)
        OBDEREN = Nothing

    End Sub


    ' General event handler used when clicking a STAT Check Box
    Private Sub statRegBox_CheckedChanged(Optional ByVal sender As System.Object = Nothing, _
        Optional ByVal e As System.EventArgs = Nothing, Optional ByVal senderIndex As Short = Nothing, _
        Optional ByVal writePart As Boolean = True) Handles stat0Box.CheckedChanged, stat1Box.CheckedChanged, stat2Box.CheckedChanged, stat3Box.CheckedChanged, stat4Box.CheckedChanged, stat5Box.CheckedChanged, stat6Box.CheckedChanged

        If SuspendEvents Then Return

        If sender IsNot Nothing Then
            Dim senderBox As CheckBox = DirectCast(sender, CheckBox)
            Dim senderName As String = senderBox.Name
            ' The index is the single character at position 5 of the control name, so only indices
            ' 0 to 9 are possible. A non-digit there gives Val 0.
            senderIndex = Val(Mid(senderName, 5, 1))
        End If

        Dim OBDEREN As CALVERIO = Regs6951
        OBDEREN.AutoWrite = writePart   ' set the auto write feature of the part to match writePart

        ' senderIndex is 0 when no sender is passed and the caller gives no index.
        OBDEREN.STATbits(senderIndex) = -statBoxes(senderIndex).Checked
        ' write appropriate bits to OBDEREN object

        If writePart Then
            ' STAT is shown from the cached value only. No re-read is done here.
            updateStatBox(False)
            updateCommBox()
        End If
        OBDEREN = Nothing

    End Sub

    ' General event handler used to update a STAT Check Box
    Private Sub updateStatRegBox(ByVal readPart As Boolean, ByVal index As Short)

        Dim OBDEREN As CALVERIO = Regs6951
        OBDEREN.AutoRead = readPart

        statBoxes(index).Checked = OBDEREN.STATbits(index)
        ' set the appropriate bit from the OBDEREN object
        OBDEREN = Nothing

    End Sub


    ' General event handler used when clicking a x Check Box
    Private Sub xBox_CheckedChanged(Optional ByVal sender As System.Object = Nothing, _
        Optional ByVal e As System.EventArgs = Nothing, Optional ByVal senderIndex As Short = Nothing, _
        Optional ByVal writePart As Boolean = True) Handles x0Box.CheckedChanged, x1Box.CheckedChanged, x2Box.CheckedChanged, x3Box.CheckedChanged, x4Box.CheckedChanged, x5Box.CheckedChanged, x6Box.CheckedChanged, x7Box.CheckedChanged

        If SuspendEvents Then Return

        If sender IsNot Nothing Then
            Dim senderBox As CheckBox = DirectCast(sender, CheckBox)
            Dim senderName As String = senderBox.Name
            ' The index is the single character at position 2 of the control name, so it must be a
            ' digit from 0 to 9.
            senderIndex = Val(Mid(senderName, 2, 1))
        End If

        Dim OBDEREN As CALVERIO = Regs6951
        OBDEREN.AutoWrite = writePart   ' set the auto write feature of the part to match writePart

        OBDEREN.x(senderIndex) = -xBoxes(senderIndex).Checked
        ' write appropriate bits to OBDEREN object

        If writePart Then
            updateStatBox(False)
            updateCommBox()
        End If
        OBDEREN = Nothing

    End Sub

    ' General event handler used to update a x Check Box
    Private Sub updatexBox(ByVal readPart As Boolean, ByVal index As Short)

        Dim OBDEREN As CALVERIO = Regs6951
        OBDEREN.AutoRead = readPart

        xBoxes(index).Checked = OBDEREN.x(index)
        ' set the appropriate bit from the OBDEREN object
        OBDEREN = Nothing

    End Sub


    ' General event handler used to update STAT Box
    Private Sub updateStatBox(ByVal readPart As Boolean)

        Dim OBDEREN As CALVERIO = Regs6951
        OBDEREN.AutoRead = readPart

        ' Format$ with no format string gives the plain number string of the STAT value.
        StatBox.Text = Format$(OBDEREN.STAT)
        OBDEREN = Nothing

    End Sub

    ' General event handler used when clicking the SSYNC Check Box
    Private Sub SSYNCBox_CheckedChanged(Optional ByVal sender As System.Object = Nothing, _
        Optional ByVal e As System.EventArgs = Nothing) Handles SSYNCBox.CheckedChanged

        If SuspendEvents Then Return

        updateSSYNCBox(True, True)

    End Sub

    ' General event handler to update the SSYNC Check Box
    Private Sub updateSSYNCBox(ByVal readBox As Boolean, ByVal commPart As Boolean)

        Dim OBDEREN As CALVERIO = Regs6951
        ' AutoRead is turned off first so that reading RAO here uses the cached value and does not
        ' access the part.
        OBDEREN.AutoRead = False

        ' Comparison binds tighter than And, so this is (RAO = 1) And (SR or SN checked). SSYNC is
        ' greyed out only in that case.
        Dim disAll As Boolean = OBDEREN.RAO = 1 And (SRBox.Checked Or SNBox.Checked) ' if masked and self-clearing enabled, disable all

        ' readBox True means the box is the source and the part is the target. False loads the box
        ' from the part.
        If Not readBox Then
            OBDEREN.AutoRead = commPart
            SSYNCBox.Checked = OBDEREN.SSYNC

        Else
            OBDEREN.AutoWrite = commPart
            ' VB converts a True Boolean to -1, so negating Checked gives 1 for checked and 0 for
            ' unchecked. The same idiom is used for every bit field in this file.
            OBDEREN.SSYNC = -SSYNCBox.Checked

        End If

        ' Enabled is assigned only when it must change, so an unchanged state does not touch the
        ' control.
        If SSYNCBox.Enabled = disAll Then SSYNCBox.Enabled = Not disAll
        If commPart Then updateCommBox()
        OBDEREN = Nothing

    End Sub


    ' General event handler used when clicking the SR Check Box
    Private Sub SRBox_CheckedChanged(Optional ByVal sender As System.Object = Nothing, _
        Optional ByVal e As System.EventArgs = Nothing) Handles SRBox.CheckedChanged

        If SuspendEvents Then Return

        updateSRBox(True, True)

        ' update other boxes that are affected by SR
        updateDELBox(False, False, 0, 0)
        updateSSYNCBox(False, False)

    End Sub
    ' General event handler to update the SR Check Box
    Private Sub updateSRBox(ByVal readBox As Boolean, ByVal commPart As Boolean)

        Dim OBDEREN As CALVERIO = Regs6951
        ' As in updateSSYNCBox, RAO is read from the cache and not from the part.
        OBDEREN.AutoRead = False

        Dim disAll As Boolean = OBDEREN.RAO > 0
        If readBox Then
            OBDEREN.AutoWrite = commPart
            OBDEREN.SR = -SRBox.Checked

        Else
            OBDEREN.AutoRead = commPart
            SRBox.Checked = OBDEREN.SR

        End If

        ' The SR box is both shown and enabled only while RAO is nonzero. When RAO is 0 it is
        ' hidden and disabled. The state is changed only when it differs.
        If Not disAll And SRBox.Enabled Then
            SRBox.Enabled = False
            SRBox.Visible = False

        ElseIf disAll And Not SRBox.Enabled Then
            SRBox.Enabled = True
            SRBox.Visible = True

        End If

        If commPart Then updateCommBox()
        OBDEREN = Nothing

    End Sub


    ' General event handler used when clicking the SN Check Box
    Private Sub SNBox_CheckedChanged(Optional ByVal sender As System.Object = Nothing, _
        Optional ByVal e As System.EventArgs = Nothing) Handles SNBox.CheckedChanged

        If SuspendEvents Then Return

        updateSNBox(True, True)

        ' update other boxes that are affected by SN
        updateDELBox(False, False, 0, 0)
        updateSSYNCBox(False, False)

    End Sub
    ' General event handler to update the SN Check Box
    Private Sub updateSNBox(ByVal readBox As Boolean, ByVal commPart As Boolean)

        Dim OBDEREN As CALVERIO = Regs6951
        OBDEREN.AutoRead = False

        Dim disAll As Boolean = OBDEREN.RAO > 0
        If Not readBox Then
            OBDEREN.AutoRead = commPart
            SNBox.Checked = OBDEREN.SN

        Else
            OBDEREN.AutoWrite = commPart
            OBDEREN.SN = -SNBox.Checked

        End If

        ' The SN box follows the same RAO rule as SR: it is visible and enabled only while RAO is
        ' greater than 0.
        If Not disAll And SNBox.Enabled Then
            SNBox.Enabled = False
            SNBox.Visible = False

        ElseIf disAll And Not SNBox.Enabled Then
            SNBox.Enabled = True
            SNBox.Visible = True

        End If

        If commPart Then updateCommBox()
        OBDEREN = Nothing

    End Sub


    ' General event handler used when clicking the RAO Check Box
    Private Sub RAOBox_CheckedChanged(Optional ByVal sender As System.Object = Nothing, _
        Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles RAOBox.CheckedChanged

        If SuspendEvents Then Return

        Dim OBDEREN As CALVERIO = Regs6951

        updateRAOBox(True, True)

        ' update other boxes that are affected by RAO
        updateTabPic(False)
        ' After RAO changes, the dependent boxes are refreshed from the cached image with reads
        ' and writes off, so the part is accessed only once, by the RAO write.
        updateSNBox(False, False)
        updateSRBox(False, False)
        updateSyncEnBox(False, False, 0)
        updateDELBox(False, False, 0, 0)
        updateSSYNCBox(False, False)

        updateFreqsVal()

        OBDEREN = Nothing

    End Sub
    ' General event handler to update the RAO Check Box
    Private Sub updateRAOBox(ByVal readBox As Boolean, ByVal commPart As Boolean)

        Dim OBDEREN As CALVERIO = Regs6951

        If Not readBox Then
            OBDEREN.AutoRead = commPart
            RAOBox.Checked = OBDEREN.RAO

        Else
            OBDEREN.AutoWrite = commPart
            OBDEREN.RAO = -RAOBox.Checked

        End If

        updateTabPic(False)
        If commPart Then updateCommBox()
        OBDEREN = Nothing

    End Sub


    ' General event handler used when clicking the PDALL Check Box
    Private Sub PDALLBox_CheckedChanged(Optional ByVal sender As System.Object = Nothing, _
        Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles PDALLBox.CheckedChanged

        If SuspendEvents Then Return
        Dim OBDEREN As CALVERIO = Regs6951

        ' The charge-pump warning on the power group box is cleared once power-down is turned off.
        ' The Popup handler then suppresses the empty tooltip.
        If Not PDALLBox.Checked Then ToolTipCPActive.SetToolTip(PowerGroupBox, "")
        ' clear tooltip for powerdown for charge pump testing

        OBDEREN.AutoWrite = writePart   ' set the auto write feature of the part to match writePart
        OBDEREN.PDALL = -PDALLBox.Checked

        updateFreqsVal()

        If writePart Then RefreshStatButton_Click(Nothing, Nothing, True)

        OBDEREN = Nothing

    End Sub
    ' General event handler to update the PDALL Check Box
    Private Sub updatePDALLBox(ByVal readPart As Boolean)

        Dim OBDEREN As CALVERIO = Regs6951
        OBDEREN.AutoRead = readPart

        PDALLBox.Checked = OBDEREN.PDALL
        ' set the appropriate bit from the OBDEREN object

        OBDEREN = Nothing

    End Sub
    ' General event handler used when clicking the PDPLL Check Box
    Private Sub PDPLLBox_CheckedChanged(Optional ByVal sender As System.Object = Nothing, _
        Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles PDPLLBox.CheckedChanged

        If SuspendEvents Then Return
        Dim OBDEREN As CALVERIO = Regs6951

        If Not PDPLLBox.Checked Then ToolTipCPActive.SetToolTip(PowerGroupBox, "")
        ' clear tooltip for powerdown for charge pump testing

        OBDEREN.AutoWrite = writePart   ' set the auto write feature of the part to match writePart
        OBDEREN.PDPLL = -PDPLLBox.Checked

        If writePart Then RefreshStatButton_Click(Nothing, Nothing, True)

        OBDEREN = Nothing

    End Sub
    ' General event handler to update the PDPLL Check Box
    Private Sub updatePDPLLBox(ByVal readPart As Boolean)

        Dim OBDEREN As CALVERIO = Regs6951
        OBDEREN.AutoRead = readPart

        PDPLLBox.Checked = OBDEREN.PDPLL
        ' set the appropriate bit from the OBDEREN object

        OBDEREN = Nothing

    End Sub

    ' General event handler used when clicking the PDVCO Check Box
    Private Sub PDVCOBox_CheckedChanged(Optional ByVal sender As System.Object = Nothing, _
        Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles PDVCOBox.CheckedChanged

        If SuspendEvents Then Return
        Dim OBDEREN As CALVERIO = Regs6951

        If Not PDVCOBox.Checked Then ToolTipCPActive.SetToolTip(PowerGroupBox, "")
        ' clear tooltip for powerdown for charge pump testing

        OBDEREN.AutoWrite = writePart   ' set the auto write feature of the part to match writePart
        OBDEREN.PDVCO = -PDVCOBox.Checked

        updateFreqsVal()

        If writePart Then RefreshStatButton_Click(Nothing, Nothing, True)

        OBDEREN = Nothing

    End Sub
    ' General event handler to update the PDVCO Check Box
    Private Sub updatePDVCOBox(ByVal readPart As Boolean)

        Dim OBDEREN As CALVERIO = Regs6951
        OBDEREN.AutoRead = readPart

        PDVCOBox.Checked = OBDEREN.PDVCO
        ' set the appropriate bit from the OBDEREN object

        OBDEREN = Nothing

    End Sub

    ' General event handler used when clicking the PDOUT Check Box
    Private Sub PDOUTBox_CheckedChanged(Optional ByVal sender As System.Object = Nothing, _
        Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles PDOUTBox.CheckedChanged

        If SuspendEvents Then Return
        Dim OBDEREN As CALVERIO = Regs6951

        ' Unlike the other power-down boxes, the PDOUT warning is attached to PDOUTBox itself,
        ' matching where showCPToolTip shows it.
        If Not PDOUTBox.Checked Then ToolTipCPActive.SetToolTip(PDOUTBox, "")
        ' clear tooltip for powerdown for charge pump testing

        OBDEREN.AutoWrite = writePart   ' set the auto write feature of the part to match writePart
        OBDEREN.PDOUT = -PDOUTBox.Checked

        updateFreqsVal()

        If writePart Then RefreshStatButton_Click(Nothing, Nothing, True)

        OBDEREN = Nothing

    End Sub
    ' General event handler to update the PDOUT Check Box
    Private Sub updatePDOUTBox(ByVal readPart As Boolean)

        Dim OBDEREN As CALVERIO = Regs6951
        OBDEREN.AutoRead = readPart

        PDOUTBox.Checked = OBDEREN.PDOUT
        ' set the appropriate bit from the OBDEREN object
        OBDEREN = Nothing

    End Sub

    ' General event handler used when clicking the POR Check Box
    Private Sub PORBox_CheckedChanged(Optional ByVal sender As System.Object = Nothing, _
        Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles PORBox.CheckedChanged

        If SuspendEvents Then Return
        Dim OBDEREN As CALVERIO = Regs6951

        OBDEREN.AutoWrite = writePart   ' set the auto write feature of the part to match writePart
        OBDEREN.POR = -PORBox.Checked

        ' After POR is written, all registers are read back, because the part's values may have
        ' changed.
        If writePart Then
            updateAllSysBoxes(True)
            ToolStripStatusText.Text = "POR Written... Values Updated..."
        End If
        OBDEREN = Nothing

    End Sub
    ' General event handler to update the POR Check Box
    Private Sub updatePORBox(ByVal readPart As Boolean)

        Dim OBDEREN As CALVERIO = Regs6951
        OBDEREN.AutoRead = readPart

        PORBox.Checked = OBDEREN.POR
        ' set the appropriate bit from the OBDEREN object
        OBDEREN = Nothing

    End Sub

    ' Pre-Divide Selector
    ' General event handler used when clicking a BD Box
    Private Sub BDBox_SelectedIndexChanged(Optional ByVal sender As System.Object = Nothing, _
        Optional ByVal e As System.EventArgs = Nothing) Handles BDBox.SelectedIndexChanged

        If SuspendEvents Then Return

        updateBDBox(True, True)
        updateFreqsVal()

    End Sub
    ' General event handler to update a BD Box
    Private Sub updateBDBox(ByVal readBox As Boolean, ByVal commPart As Boolean)

        Dim OBDEREN As CALVERIO = Regs6951

        ' The last entry of BDList is an extra item that maps to a register value of 0. For
        ' example, if BDList has 5 entries, MidBDVal is 4: register values 0 to 3 select items 0
        ' to 3, and a value of 4 or more selects item 4.
        Dim MidBDVal As Short = dC.BDList.Length - 1   ' last element, which sets BD to 0
        Dim val As Short
        If Not readBox Then
            OBDEREN.AutoRead = commPart

            val = OBDEREN.BD
            ' The extra last item is kept in the list only while it is selected. It is added back
            ' when the part holds a value of MidBDVal or more, and removed otherwise, so that list
            ' indices equal register values.
            If val > (MidBDVal - 1) Then    ' greater or equal to the last element
                If BDBox.Items.Count < dC.BDList.Length Then _
                    BDBox.Items.Add(dC.BDList(MidBDVal))   ' add the missing item
                BDBox.SelectedIndex = MidBDVal  ' then select it

            Else
                If BDBox.Items.Count = dC.BDList.Length Then _
                    BDBox.Items.RemoveAt(MidBDVal)  ' remove the missing item
                BDBox.SelectedIndex = val   ' then select it

            End If

        Else
            'update values
            OBDEREN.AutoWrite = commPart

            val = BDBox.SelectedIndex
            ' Choosing the extra last item writes BD = 0. Any other index is written as the BD
            ' value itself.
            If val >= MidBDVal Then
                OBDEREN.BD = 0

            Else
                If BDBox.Items.Count = dC.BDList.Length Then _
                    BDBox.Items.RemoveAt(MidBDVal)  ' remove the missing item
                OBDEREN.BD = val

            End If

        End If

        If commPart Then updateCommBox()

        OBDEREN = Nothing

    End Sub


    ' General event handler used when clicking the CAL Check Box
    Private Sub CALBox_CheckedChanged(Optional ByVal sender As System.Object = Nothing, _
        Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles CALBox.CheckedChanged

        If SuspendEvents Then Return
        ' The current flag is saved and forced on so that setting CALBox.Checked in updateCALBox
        ' does not re-enter this handler. It is restored on exit rather than cleared, so a caller
        ' that had events suspended keeps them suspended.
        Dim temp As Boolean = SuspendEvents
        SuspendEvents = True
        Dim OBDEREN As CALVERIO = Regs6951
        ' Show the tooltip for CAL/CPRST
        If CALBox.Checked Then
            showCPToolTip(False)
            OBDEREN.AutoWrite = writePart   ' set the auto write feature of the part to match writePart
            ' CAL is written as 1 only when the box is checked. Unchecking sends nothing to the
            ' part.
            OBDEREN.CAL = 1

        End If
        ' CAL clears itself on the chip, so the cached bit is reset to 0 with AutoWrite off. This
        ' keeps the next full register write from setting CAL again, and leaves the box unchecked
        ' after a calibration.
        OBDEREN.AutoWrite = False
        OBDEREN.CAL = 0

        ' Since CAL self-clears, do not write.
        updateCALBox(False)

        If writePart Then
            RefreshStatButton_Click(Nothing, Nothing, True)
            ToolStripStatusText.Text = "CAL Written... Status Updated..."
        End If

        OBDEREN = Nothing
        SuspendEvents = temp
    End Sub
    ' General event handler to update the CAL Check Box
    Private Sub updateCALBox(ByVal readPart As Boolean)

        Dim OBDEREN As CALVERIO = Regs6951
        OBDEREN.AutoRead = readPart

        CALBox.Checked = OBDEREN.CAL
        ' set the appropriate bit from the OBDEREN object
        OBDEREN = Nothing

    End Sub

    ' General event handler used when clicking the AUTOCAL Check Box
    Private Sub AUTOCALBox_CheckedChanged(Optional ByVal sender As System.Object = Nothing, _
        Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles AUTOCALBox.CheckedChanged

        If SuspendEvents Then Return
        Dim OBDEREN As CALVERIO = Regs6951

        OBDEREN.AutoWrite = writePart   ' set the auto write feature of the part to match writePart
        OBDEREN.AUTOCAL = -AUTOCALBox.Checked

        ' After AUTOCAL is written, the status registers are re-read to show the result.
        If writePart Then RefreshStatButton_Click(Nothing, Nothing, True)
        OBDEREN = Nothing

    End Sub
    ' General event handler to update the AUTOCAL Check Box
    Private Sub updateAUTOCALBox(ByVal readPart As Boolean)

        Dim OBDEREN As CALVERIO = Regs6951
        OBDEREN.AutoRead = readPart

        AUTOCALBox.Checked = OBDEREN.AUTOCAL
        ' set the appropriate bit from the OBDEREN object
        OBDEREN = Nothing

    End Sub

#End Region ' Event Handlers

#Region "Event Handler - Tool Strip Menu"

    ' Close Tooltips if they are empty strings
    Private Sub ToolTipCPActive_Popup(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PopupEventArgs) _
        Handles ToolTipCPActive.Popup

        Dim senderBox As Control = e.AssociatedControl
        Dim curTool As String = ToolTipCPActive.GetToolTip(senderBox)
        ' Warnings are cleared throughout by setting an empty tooltip string. This hides the popup
        ' that would otherwise show with no text.
        If curTool = "" Then ToolTipCPActive.Hide(senderBox)

    End Sub

    ' This procedure displays the tooltips of the MD boxes
    Private Sub showMToolTip(Optional ByVal Mindex As Short = -1, Optional ByVal showPopup As Boolean = True, _
        Optional ByVal readPart As Boolean = False)

        ' No warnings are shown or attached when alerts are disabled in settings.
        If Not settings.EnAlerts Then Return

        Dim ResetMReady(0 To 4) As Boolean
        Dim PD, HasPopup As Boolean
        Dim OBDEREN As CALVERIO = Regs6951
        OBDEREN.AutoRead = readPart

        ' A PD value of 1 or 3 counts as the powered-down condition for the MD warning.
        PD = (OBDEREN.PD = 1 Or OBDEREN.PD = 3)

        ' All existing warning tooltips are removed first, so tooltips for dividers that no longer
        ' qualify do not remain.
        ToolTipCPActive.Active = False
        ToolTipCPActive.RemoveAll()

        HasPopup = False
        Dim NumPopups As Short = 0
        ' if an MD is 0 with MC below 3 and PD, make it active
        For k As Short = 0 To 4
            ' A divider qualifies when MD is 0, MC is below 3 and PD is set.
            ResetMReady(k) = (OBDEREN.MD(k) = 0 And OBDEREN.MC(k) < 3) And PD
            If ResetMReady(k) Then
                HasPopup = True
                ' Mindex -1 selects all five dividers. NumPopups counts only those that will
                ' actually pop up, so that the pause can be skipped after the last one.
                If Mindex < 0 Or Mindex = k Then NumPopups += 1

            End If
        Next

        ToolTipCPActive.Active = HasPopup

        ' get the MR tooltip and convert it to a popup tooltip and show it

        For k As Short = 0 To 4
            If ResetMReady(k) Then

                Dim strM As String = ToolTipCP.GetToolTip(MDBoxes(k))
                If (Mindex < 0 Or Mindex = k) And showPopup Then
                    ToolTipCPActive.Show(strM, MDBoxes(k), 20, -85, 5000)
                    NumPopups -= 1 ' do not let the thread sleep when the last popup are shown.
                    ' Thread.Sleep blocks the UI thread, so each pause between popups delays the
                    ' form by 200 ms.
                    If NumPopups > 0 Then Threading.Thread.Sleep(200)

                Else
                    ' With showPopup False, or for a divider other than Mindex, the warning is
                    ' attached as a hover tooltip instead of being shown.
                    ToolTipCPActive.SetToolTip(MDBoxes(k), strM)

                End If

            Else
                ToolTipCPActive.SetToolTip(MDBoxes(k), "")
                ToolTipCPActive.SetToolTip(MDBoxes(k), Nothing)

            End If

        Next

        OBDEREN = Nothing
    End Sub

    ' This procedure displays the tooltips of the charge pump and power down boxes
    Private Sub showCPToolTip(Optional ByVal readPart As Boolean = False)
        ' if charge pump is reset, display a warning
        If Not settings.EnAlerts Then Return
        Dim activate, powerdown As Boolean
        Dim inc, dec, reset, BW, PD_CP, PD_all, PD_pll, PD_vco As Boolean
        Dim msg As String
        Dim OBDEREN As CALVERIO = Regs6951
        OBDEREN.AutoRead = readPart

        ' Every flag is read from the part object before any tooltip is shown, so the whole
        ' sequence uses one snapshot.
        reset = OBDEREN.CPRST
        BW = OBDEREN.CPMID
        inc = OBDEREN.CPUP
        dec = OBDEREN.CPDN

        PD_all = OBDEREN.PDALL
        PD_pll = OBDEREN.PDPLL
        PD_vco = OBDEREN.PDVCO
        PD_CP = OBDEREN.PDOUT

        OBDEREN = Nothing

        activate = BW Or reset Or inc Or dec
        powerdown = PD_all Or PD_pll Or PD_vco Or PD_CP

        If activate Or powerdown Then
            ToolTipCPActive.Active = True
            ' show the tooltip of the related box and set the sleep to allow mouse to start moving
            If BW Then
                msg = ToolTipCP.GetToolTip(CPMIDBox)
                ToolTipCPActive.Show(msg, CPMIDBox, 20, -100, 5000)
                ' Each pause is taken only if a later warning in this sequence will also pop up,
                ' so nothing waits after the last popup.
                If reset Or inc Or dec Or powerdown Then Threading.Thread.Sleep(500)

            Else
                ToolTipCPActive.SetToolTip(CPMIDBox, "")

            End If
            If reset Then
                msg = ToolTipCP.GetToolTip(CPRSTBox)
                ToolTipCPActive.Show(msg, CPRSTBox, 20, -85, 4000)
                If inc Or dec Or powerdown Then Threading.Thread.Sleep(400)

            Else
                ToolTipCPActive.SetToolTip(CPRSTBox, "")

            End If
            If inc Then
                msg = ToolTipCP.GetToolTip(CPUPBox)
                ToolTipCPActive.Show(msg, CPUPBox, 20, -85, 4000)
                If dec Or powerdown Then Threading.Thread.Sleep(400)

            Else
                ToolTipCPActive.SetToolTip(CPUPBox, "")

            End If
            If dec Then
                msg = ToolTipCP.GetToolTip(CPDNBox)
                ToolTipCPActive.Show(msg, CPDNBox, 20, -85, 4000)
                If powerdown Then Threading.Thread.Sleep(400)

            Else
                ToolTipCPActive.SetToolTip(CPDNBox, "")

            End If
            ' A PLL, VCO or global power-down shows one warning on the group box. PDOUT alone
            ' shows its warning on PDOUTBox instead.
            If PD_all Or PD_pll Or PD_vco Then
                msg = ToolTipCP.GetToolTip(PowerGroupBox)
                ToolTipCPActive.Show(msg, PowerGroupBox, 20, -85, 5000)

            ElseIf PD_CP Then
                msg = ToolTipCP.GetToolTip(PDOUTBox)
                ToolTipCPActive.Show(msg, PDOUTBox, 20, -85, 4000)

            Else
                ToolTipCPActive.SetToolTip(PowerGroupBox, "")
                ToolTipCPActive.SetToolTip(PDOUTBox, "")

            End If
        Else
            ' With nothing active, the popup tooltip is disabled entirely.
            ToolTipCPActive.Active = False

        End If

    End Sub

    ' General event handler used to update the ALC Charge Pump Enable Check Box
    Private Sub ALCENBox_CheckedChanged(Optional ByVal sender As System.Object = Nothing, _
        Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles ALCENBox.CheckedChanged

        If SuspendEvents Then Return
        Dim OBDEREN As CALVERIO = Regs6951

        OBDEREN.AutoWrite = writePart   ' set the auto write feature of the part to match writePart
        OBDEREN.ALCEN = -ALCENBox.Checked

        ' if writePart is true, update STAT boxes
        If writePart Then RefreshStatButton_Click(Nothing, Nothing, True)
        OBDEREN = Nothing

    End Sub
    ' General event handler to update the ALC Charge Pump Enable Check Box
    Private Sub updateALCENBox(ByVal readPart As Boolean)

        Dim OBDEREN As CALVERIO = Regs6951
        OBDEREN.AutoRead = readPart

        ALCENBox.Checked = OBDEREN.ALCEN
        ' set the appropriate bit from the OBDEREN object
        OBDEREN = Nothing

    End Sub

    ' General event handler used to update the ALC I Charge Pump ULOK Check Box
    Private Sub ALCULOKBox_CheckedChanged(Optional ByVal sender As System.Object = Nothing, _
        Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles ALCULOKBox.CheckedChanged

        If SuspendEvents Then Return
        Dim OBDEREN As CALVERIO = Regs6951

        OBDEREN.AutoWrite = writePart   ' set the auto write feature of the part to match writePart
        OBDEREN.ALCULOK = -ALCULOKBox.Checked

        If writePart Then RefreshStatButton_Click(Nothing, Nothing, True)
        OBDEREN = Nothing

    End Sub
    ' General event handler to update the ALC I Charge Pump ULOK Check Box
    Private Sub updateALCULOKBox(ByVal readPart As Boolean)

        Dim OBDEREN As CALVERIO = Regs6951
        OBDEREN.AutoRead = readPart

        ALCULOKBox.Checked = OBDEREN.ALCULOK
        ' set the appropriate bit from the OBDEREN object
        OBDEREN = Nothing

    End Sub

    ' General event handler used to update the ALC I Charge Pump ABS Check Box
    Private Sub ALCABSBox_CheckedChanged(Optional ByVal sender As System.Object = Nothing, _
        Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles ALCABSBox.CheckedChanged

        If SuspendEvents Then Return
        Dim OBDEREN As CALVERIO = Regs6951

        OBDEREN.AutoWrite = writePart   ' set the auto write feature of the part to match writePart
        ' This box drives the ALCCAL field, not a field named ABS.
        OBDEREN.ALCCAL = -ALCABSBox.Checked

        If writePart Then RefreshStatButton_Click(Nothing, Nothing, True)
        OBDEREN = Nothing

    End Sub
    ' General event handler to update the ALC I Charge Pump ABS Check Box
    Private Sub updateALCABSBox(ByVal readPart As Boolean)

        Dim OBDEREN As CALVERIO = Regs6951
        OBDEREN.AutoRead = readPart

        ALCABSBox.Checked = OBDEREN.ALCCAL
        ' set the appropriate bit from the OBDEREN object
        OBDEREN = Nothing

    End Sub

    ' General event handler used to update the ALC I Charge Pump Monitor Boxes
    Private Sub ALCMONBox_CheckedChanged(Optional ByVal sender As System.Object = Nothing, _
        Optional ByVal e As System.EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles ALCMONBox.CheckedChanged

        If SuspendEvents Then Return
        Dim OBDEREN As CALVERIO = Regs6951

        OBDEREN.AutoWrite = writePart   ' set the auto write feature of the part to match writePart
        OBDEREN.ALCMON = -ALCMONBox.Checked

        If writePart Then RefreshStatButton_Click(Nothing, Nothing, True)
        OBDEREN = Nothing

    End Sub

    ' General event handler to update the ALC I Charge Pump Monitor Checks Box
    Private Sub updateALCMONBox(ByVal readPart As Boolean)

        Dim OBDEREN As CALVERIO = Regs6951
        OBDEREN.AutoRead = readPart

        ALCMONBox.Checked = OBDEREN.ALCMON
        ' set the appropriate bit from the OBDEREN object
        OBDEREN = Nothing

    End Sub

#End Region ' Tool Strip Menu

#Region "Event Handlers - Misc and Comm"

    ' Update the Part Number Box
    Private Sub updatePartBox(ByVal readPart As Boolean)

        Dim OBDEREN As CALVERIO = Regs6951
        OBDEREN.AutoRead = readPart
        Dim part As Short
        ' A part value of 2 is treated as foundEE. In every other case that value is stored as
        ' settings.PartIndex.
        Dim part_result As String = OBDEREN.searchEEpartID(OBDEREN.addr590, part)
        Dim foundEE As Boolean = part = 2
        If Not foundEE Then settings.PartIndex = part
        ' The value used for the label check is then replaced by the PART register value.
        part = OBDEREN.PART
        ' When the register part does not match the EE entry, the label shows the EE result with
        ' the prefix "EE=".
        If Not foundEE AndAlso Not OBDEREN.PartMatchesEE(part) Then
            part_result = "EE=" + part_result

        End If
        ToolStripPartLabel.Text = part_result
        OBDEREN = Nothing

    End Sub

    ' This procedure updates the Comm status box
    Private Sub updateCommBox()

        Dim CommBox As ToolStripStatusLabel = ToolStripCommLabel
        ' Both strings are 15 characters long, so the label width stays the same when the state
        ' toggles.
        CommBox.Text = If(Regs6951.EnComm, " Comm Enabled  ", " Comm Disabled ")
        CommBox.ForeColor = If(Regs6951.EnComm, Color.Green, Color.Red)
        CommBox = Nothing

    End Sub

#End Region ' Event Handlers - Misc and Comm


#Region "Event Handler - Tool Strip Menu"

    Private Sub ToolStrip590DropDown_DropDownOpening(ByVal sender As Object, ByVal e As EventArgs) _
        Handles ToolStrip590DropDown.DropDownOpening

        ' The interface boards are searched for only when the DLL loaded. Otherwise the menu shows
        ' whatever entries it already had.
        If Not badDLL Then
            ' Layout is suspended during the search so that the menu items are rebuilt without
            ' redrawing each change.
            Me.SuspendLayout()
            Regs6951.find590()
            updateDC590Box()
            Me.ResumeLayout()

        End If

    End Sub

    Private Sub DC590MenuItem0_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles DC590MenuItem0.Click

        ' addr590 values 0 to 3 match the four menu slots in updateDC590Box.
        Regs6951.addr590 = 0
        updateDC590Box()

        ' select the first dc590
    End Sub

    Private Sub DC590MenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles DC590MenuItem1.Click

        Regs6951.addr590 = 1
        updateDC590Box()

        ' select the second dc590
    End Sub

    Private Sub DC590MenuItem2_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles DC590MenuItem2.Click

        Regs6951.addr590 = 2
        updateDC590Box()

        ' select the third dc590
    End Sub

    Private Sub DC590MenuItem3_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles DC590MenuItem3.Click

        Regs6951.addr590 = 3
        updateDC590Box()

        ' select the fourth dc590
    End Sub

    Private Sub updateDC590Box()

        ' There are exactly four menu slots. The slot whose index equals addr590 is checked.
        For i As Short = 0 To 3

            Dim senderBox As ToolStripMenuItem = DC590MenuBoxes(i)
            senderBox.Checked = (Regs6951.addr590 = i)

            If Regs6951.count590 > i Then
                senderBox.Visible = True

                ' Str$ puts a leading space before a positive number, and LSet pads or cuts the
                ' serial number to exactly 8 characters. For example, slot 0 gives " 1) " followed
                ' by the EE text and the 8-character serial number in brackets.
                senderBox.Text = Str$(i + 1) & ") " & Regs6951.EE590(i) & " (" & LSet(Regs6951.SN590(i), 8) & ")"

            Else
                ' Slot 0 is never hidden. It reads "(none found)" when no board is counted, and
                ' the higher slots are hidden.
                If i = 0 Then
                    senderBox.Text = "(none found)"
                Else
                    senderBox.Visible = False
                End If
            End If

            senderBox = Nothing
        Next
    End Sub


    ' Read all regs and updates checkboxes
    Private Sub RdAllSysButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles RdAllSysButton.Click

        ' Read all the values from the part and update the CheckBoxes
        updateAllSysBoxes(True)
        ToolStripStatusText.Text = "Values Updated..."

    End Sub
    Public Sub updateAllSysBoxes(ByVal readPart As Boolean)
        ' Events stay suspended while every control is loaded, so the Checked and SelectedIndex
        ' changes below never write back to the part. The flag is not saved; it is always cleared
        ' at the end.
        SuspendEvents = True
        ' will read or update all system checkboxes

        If readPart Then Regs6951.readRegs(0, 19, False, True, True)

        updatePartBox(False)
        updateCommBox()
        updateRAOBox(False, False)
        updateRefTextBox(False)
        updateRTextBox(False, False, 0)
        updateNTextBox(False, False, 0)
        updatePBox(False, False)

        For i As Short = 0 To 4
            updateDELBox(False, False, i, 0)
            updateMDBox(False, False, i)
            updateMCBox(False, False, i)
            updateSyncEnBox(False, False, i)
            updateOinvBox(False, i)
            updateMuteBox(False, i)

        Next

        updateBSTBox(False)

        updateFILTBox(False)
        updatePDREFPKBox(False)

        updateCPWIDEBox(False)
        updateCPRSTBox(False)
        updateCPUPBox(False)
        updateCPDNBox(False)
        updateCPBox(False)
        updateCPMIDBox(False)

        updateLKWINBox(False)
        updateLKCTBox(False)

        ' Every STAT box is loaded by its position in statBoxes, which must match the bit index of
        ' STATbits.
        For j As Short = 0 To statBoxes.Count - 1
            updateStatRegBox(False, j)
        Next
        For j As Short = 0 To xBoxes.Count - 1
            updatexBox(False, j)
        Next
        updateStatBox(False)

        ' SR and SN must be loaded before SSYNC, because updateSSYNCBox reads SRBox.Checked and
        ' SNBox.Checked to decide whether SSYNC is enabled.
        updateSRBox(False, False)
        updateSNBox(False, False)
        updateSSYNCBox(False, False)

        updatePDALLBox(False)
        updatePDOUTBox(False)
        updatePDPLLBox(False)
        updatePDVCOBox(False)
        updatePORBox(False)
        updateBDBox(False, False)

        updateCALBox(False)
        updateAUTOCALBox(False)

        updateALCENBox(False)
        updateALCULOKBox(False)
        updateALCABSBox(False)
        updateALCMONBox(False)

        ' Update the VCO, VCOand FreqVal boxes
        updateFreqsVal()

        SuspendEvents = False
        ' This runs after events are re-enabled. With showPopup False, MD warnings are attached as
        ' hover tooltips instead of being popped up.
        showMToolTip(, False)
    End Sub

    ' Writes all GUI values to the part
    Private Sub WrAllSysButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles WrAllSysButton.Click

        ' Since RAO is an exception to the AUTOWRITE rule, you
        ' have to write RAO to disable it so the other registers can be written.

        Me.SuspendLayout()

        ' Don't use the autowrite feature cause its byte by byte.
        ' Its cleaner and simpler to write the entire register

        updateRAOBox(True, False)
        ' Each call below passes commPart or writePart False, so AutoWrite is off and values go
        ' only into the cached register image. The image is sent in one block write at the end.
        ' These handlers return early if SuspendEvents is set, so this routine relies on it being
        ' False on entry.
        updateRTextBox(True, False, 0)
        updateNTextBox(True, False, 0)
        updatePBox(True, False)

        For i As Short = 0 To 4
            updateDELBox(True, False, i, 0)
            updateMDBox(True, False, i)
            updateMCBox(True, False, i)
            updateSyncEnBox(True, False, i)
            OinvBox_CheckedChanged(Nothing, Nothing, i, False)
            MuteBox_CheckedChanged(Nothing, Nothing, i, False)
        Next

        BSTBox_CheckedChanged(Nothing, Nothing, False)
        FILTBox_CheckedChanged(Nothing, Nothing, False)
        PDREFPKBox_CheckedChanged(Nothing, Nothing, False)

        CPWIDEBox_CheckedChanged(Nothing, Nothing, False)
        CPRSTBox_CheckedChanged(Nothing, Nothing, False)
        CPUPBox_CheckedChanged(Nothing, Nothing, False)
        CPDNBox_CheckedChanged(Nothing, Nothing, False)
        CPBox_SelectedIndexChanged(Nothing, Nothing, False)
        CPMIDBox_CheckedChanged(Nothing, Nothing, False)

        LKWINBox_SelectedIndexChanged(, , False)
        LKCTBox_SelectedIndexChanged(, , False)

        ' STAT bits are not written here. Only the x boxes are pushed into the cache.
        For j As Short = 0 To xBoxes.Count - 1
            xBox_CheckedChanged(, , j, False)
        Next

        updateSRBox(True, False)
        updateSNBox(True, False)
        ' SSYNC comes after SR and SN because its enabled state depends on those two boxes.
        updateSSYNCBox(True, False)
        PDALLBox_CheckedChanged(, , False)
        PDOUTBox_CheckedChanged(, , False)
        PDPLLBox_CheckedChanged(, , False)
        PDVCOBox_CheckedChanged(, , False)
        PORBox_CheckedChanged(, , False)
        updateBDBox(True, False)

        CALBox_CheckedChanged(, , False)
        AUTOCALBox_CheckedChanged(, , False)

        ALCENBox_CheckedChanged(, , False)
        ' if this is running in auto write, the soft-reset readall button will cause problems
        ALCULOKBox_CheckedChanged(, , False)

        ALCABSBox_CheckedChanged(, , False)
        ALCMONBox_CheckedChanged(, , False)

        ' Write the whole 18 registers
        Regs6951.writeRegs(1, 18, False, True)

        updateCommBox()
        Me.ResumeLayout()

        ' The warnings are refreshed from the values just written, using the cache and not a new
        ' read.
        showCPToolTip(False) ' tooltip for cal and C_p
        showMToolTip(-1, True, False)

        ' Events are re-enabled here in case any call above left them suspended.
        SuspendEvents = False
        ToolStripStatusText.Text = "Values Written..."
    End Sub

#End Region ' Event Handler - Tool Strip Menu


End Class
