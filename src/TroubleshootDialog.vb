''' <summary>
''' Tells a user what to check when the start-up search for the DC590 and the CALVERIO board fails,
''' one point for each outcome that Form51.New tells apart.
''' </summary>
Public Class TroubleshootDialog
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents is what lets the Handles clause on OK_Button_Click attach to this button; without
    ''' it that handler would never run.
    ''' </summary>
    Private WithEvents OK_Button As New System.Windows.Forms.Button()
    Private tipsTextBox As New System.Windows.Forms.RichTextBox()

    Public Sub New()
        Me.Text = "Troubleshoot"
        ' ClientSize leaves out the title bar and borders, so 480 by 330 holds the text box (10 to
        ' 470 across) and the button (down to 318) inside a margin of about 10 pixels.
        Me.ClientSize = New System.Drawing.Size(480, 330)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        ' ReadOnly keeps the advice fixed while still letting the user select and copy it.
        tipsTextBox.ReadOnly = True
        tipsTextBox.SetBounds(10, 10, 460, 270)
        ' Each quoted line repeats a status message as the user sees it, and the indented line
        ' below gives its advice; doubled vbCrLf leaves a blank line between entries.
        tipsTextBox.Text = _
            """A DC590 was not found.""" & vbCrLf & _
            "  Plug the DC590 into a USB port, check its cable, then turn Communication on again." & vbCrLf & vbCrLf & _
            """A DC590 was found, but an CALVERIO was NOT found.""" & vbCrLf & _
            "  Seat the CALVERIO demo board on the DC590's ribbon cable and power the board." & vbCrLf & vbCrLf & _
            """DC590 drivers not found.""" & vbCrLf & _
            "  Attach the DC590 to complete the driver installation; re-install the program if that fails." & vbCrLf & vbCrLf & _
            """Part Code does not match board EEPROM.""" & vbCrLf & _
            "  Check that the board is powered up and not in power-down (PDALL), or choose the part under the part menu." & vbCrLf & vbCrLf & _
            """A DC590 and CALVERIO board were found!""" & vbCrLf & _
            "  All is well. With several DC590s attached, choose the one to use in the DC590 menu."
        OK_Button.Text = "OK"
        OK_Button.SetBounds(390, 290, 80, 28)
        ' Pressing Enter triggers OK, so the dialog closes from the keyboard too.
        Me.AcceptButton = OK_Button
        Me.Controls.Add(tipsTextBox)
        Me.Controls.Add(OK_Button)
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.Close()
    End Sub
End Class
