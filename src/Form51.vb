' Declares the controls of a Windows Forms window and a handful of public fields that hold state
' for the whole form. The DesignerGenerated attribute marks the class as designer-maintained, and
' Inherits Form makes it a top-level window. Every control field is declared Friend WithEvents, so
' any method with a Handles clause naming one of these fields is wired to whichever object the
' field currently holds. The public Boolean, Long and Double fields start at False or zero when
' the form is constructed, and any code holding a reference to the form can read or change them.
Imports Microsoft.VisualBasic.CompilerServices
Imports System.Windows.Forms

<DesignerGenerated()>
Partial Public Class Form51
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Disposing an IContainer disposes every component that was added to it, so non-visual
    ''' components registered here are released along with the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Friend scope lets any code in the same assembly reach these controls directly. WithEvents
    ''' means assigning a new object to one of these fields detaches Handles-clause handlers from
    ''' the old object and attaches them to the new one. Setting a field to Nothing leaves its
    ''' handlers without a source.
    ''' </summary>
    Friend WithEvents BB024 As TextBox
    Friend WithEvents BB025 As TextBox
    Friend WithEvents BB022 As TextBox
    Friend WithEvents BB023 As TextBox
    Friend WithEvents BB020 As TextBox
    Friend WithEvents BB021 As TextBox
    Friend WithEvents REGBox As TextBox
    Friend WithEvents HiddenTabPage As TabPage
    Friend WithEvents Label2 As Label
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents BB257 As TextBox
    Friend WithEvents BB256 As TextBox
    Friend WithEvents BB255 As TextBox
    Friend WithEvents BB254 As TextBox
    Friend WithEvents BB253 As TextBox
    Friend WithEvents BB252 As TextBox
    Friend WithEvents BB251 As TextBox
    Friend WithEvents BB240 As TextBox
    Friend WithEvents BB241 As TextBox
    Friend WithEvents BB242 As TextBox
    Friend WithEvents BB243 As TextBox
    Friend WithEvents BB244 As TextBox
    Friend WithEvents BB245 As TextBox
    Friend WithEvents BB246 As TextBox
    Friend WithEvents BB247 As TextBox
    Friend WithEvents BB237 As TextBox
    Friend WithEvents BB236 As TextBox
    Friend WithEvents BB235 As TextBox
    Friend WithEvents BB234 As TextBox
    Friend WithEvents BB233 As TextBox
    Friend WithEvents BB232 As TextBox
    Friend WithEvents BB250 As TextBox
    Friend WithEvents BB230 As TextBox
    Friend WithEvents BB231 As TextBox
    Friend WithEvents BB216 As TextBox
    Friend WithEvents BB217 As TextBox
    Friend WithEvents BB214 As TextBox
    Friend WithEvents BB215 As TextBox
    Friend WithEvents BB212 As TextBox
    Friend WithEvents BB213 As TextBox
    Friend WithEvents BB210 As TextBox
    Friend WithEvents BB211 As TextBox
    Friend WithEvents BB206 As TextBox
    Friend WithEvents BB207 As TextBox
    Friend WithEvents BB204 As TextBox
    Friend WithEvents BB205 As TextBox
    Friend WithEvents BB202 As TextBox
    Friend WithEvents BB203 As TextBox
    Friend WithEvents BB200 As TextBox
    Friend WithEvents BB201 As TextBox
    Friend WithEvents TextBox100 As TextBox
    Friend WithEvents TextBox101 As TextBox
    Friend WithEvents TextBox102 As TextBox
    Friend WithEvents TextBox103 As TextBox
    Friend WithEvents TextBox104 As TextBox
    Friend WithEvents TextBox105 As TextBox
    Friend WithEvents TextBox106 As TextBox
    Friend WithEvents TextBox107 As TextBox
    Friend WithEvents BB226 As TextBox
    Friend WithEvents BB227 As TextBox
    Friend WithEvents BB224 As TextBox
    Friend WithEvents BB225 As TextBox
    Friend WithEvents BB222 As TextBox
    Friend WithEvents BB223 As TextBox
    Friend WithEvents BB220 As TextBox
    Friend WithEvents BB221 As TextBox
    Friend WithEvents WrAllHiddenButton As Button
    Friend WithEvents RdAllHiddenButton As Button
    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents TextBox116 As TextBox
    Friend WithEvents GroupBox9 As GroupBox
    Friend WithEvents HiddenDecButton As RadioButton
    Friend WithEvents HiddenHexButton As RadioButton
    Friend WithEvents TextBox117 As TextBox
    Friend WithEvents Wr25Button As Button
    Friend WithEvents TextBox130 As TextBox
    Friend WithEvents Rd25Button As Button
    Friend WithEvents TBR25 As TextBox
    Friend WithEvents Wr24Button As Button
    Friend WithEvents TextBox132 As TextBox
    Friend WithEvents Rd24Button As Button
    Friend WithEvents TBR24 As TextBox
    Friend WithEvents Wr23Button As Button
    Friend WithEvents TextBox134 As TextBox
    Friend WithEvents Rd23Button As Button
    Friend WithEvents TBR23 As TextBox
    Friend WithEvents Wr22Button As Button
    Friend WithEvents TextBox136 As TextBox
    Friend WithEvents Rd22Button As Button
    Friend WithEvents TBR22 As TextBox
    Friend WithEvents Wr21Button As Button
    Friend WithEvents TextBox138 As TextBox
    Friend WithEvents Rd21Button As Button
    Friend WithEvents TBR21 As TextBox
    Friend WithEvents TextBox140 As TextBox
    Friend WithEvents TBR20 As TextBox
    Friend WithEvents Wr20Button As Button
    Friend WithEvents Rd20Button As Button
    Friend WithEvents RecommendBWToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HelpMenuItem As ToolStripMenuItem
    Friend WithEvents TroubleshootMenuItem As ToolStripMenuItem
    Friend WithEvents PrintFormToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SYNCEN2DsgnBox As CheckBox
    Friend WithEvents SYNCEN1DsgnBox As CheckBox
    ''' <summary>
    ''' A CheckedListBox keeps a separate check state for each item, so several entries can be
    ''' ticked at once. Its CheckedItems and CheckedIndices collections return only the ticked
    ''' entries, in list order.
    ''' </summary>
    Friend WithEvents OutputPlotListBox As CheckedListBox
    Friend WithEvents ScopeTabPage As TabPage
    Friend WithEvents plotTimeButton As Button
    ''' <summary>
    ''' This type comes from the System.Windows.Forms.DataVisualization.Charting library, so the
    ''' project needs a reference to that assembly. The name is written out in full because only
    ''' System.Windows.Forms is imported.
    ''' </summary>
    Friend WithEvents oscChart As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents GroupBox26 As GroupBox
    Friend WithEvents oscChartX2X1Box As TextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents oscChartX2Box As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents oscChartX1Box As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents oscChartFreqBox As TextBox
    Friend WithEvents Label71 As Label
    Friend WithEvents Label89 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents CopyTimePlotMenuItem As ToolStripMenuItem
    ''' <summary>
    ''' A RichTextBox keeps formatting such as fonts and colours per run of text, which a plain
    ''' TextBox cannot do.
    ''' </summary>
    Friend WithEvents oscChartNotesBox As RichTextBox
    Friend WithEvents TdstepCalcBox As TextBox
    Friend WithEvents Label121 As Label
    Friend WithEvents FpdCalcBox As TextBox
    Friend WithEvents Label106 As Label
    Friend WithEvents Label104 As Label
    Friend WithEvents Label105 As Label
    Friend WithEvents Label122 As Label
    Friend WithEvents Label124 As Label
    Friend WithEvents Label123 As Label
    ''' <summary>
    ''' The five ComboBox fields numbered 0 to 4 are independent controls, and each one keeps its
    ''' own SelectedIndex. A SelectedIndex of -1 means nothing is selected.
    ''' </summary>
    Friend WithEvents OINV4DsgnBox As ComboBox
    Friend WithEvents Label142 As Label
    Friend WithEvents OINV3DsgnBox As ComboBox
    Friend WithEvents Label128 As Label
    Friend WithEvents OINV2DsgnBox As ComboBox
    Friend WithEvents Label127 As Label
    Friend WithEvents OINV1DsgnBox As ComboBox
    Friend WithEvents Label126 As Label
    Friend WithEvents OINV0DsgnBox As ComboBox
    Friend WithEvents Label125 As Label
    Friend WithEvents LmNormIcpBox As TextBox
    Friend WithEvents Label143 As Label
    Friend WithEvents Label144 As Label
    Friend WithEvents ToolStripPart511 As ToolStripMenuItem
    Friend WithEvents ToolStripPart51 As ToolStripMenuItem
    Friend WithEvents ExportRegsMenuItem As ToolStripMenuItem
    ''' <summary>
    ''' ShowDialog returns DialogResult.OK only when the user confirms a file name. FileName holds
    ''' the chosen path after that, so callers should check the result before writing anything.
    ''' </summary>
    Friend WithEvents SaveFileDialog3 As SaveFileDialog
    Friend WithEvents setFileMsgRTextBox As RichTextBox
    Friend WithEvents CALVERIOQSGMenuItem As ToolStripMenuItem

    ' Device Constants

    ' Regs6951 - Data Structure
    ' Purpose - Store settings for the CALVERIO

    ' Register and Bit-Variable Test Boxes

    ' System menu boxes

    ' List of the Checkboxes in the Expert screen

    ' List of the Dropdowns in the Design Screen
    ' Others

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public status As Long
    ''' <summary>
    ''' Both view flags start False when the form is constructed. Code that reads them before any
    ''' setter runs therefore sees the non-hex setting.
    ''' </summary>
    Public hexView As Boolean
    ''' <summary>
    ''' This flag is kept separate from hexView, so each one can be set and read independently of
    ''' the other.
    ''' </summary>
    Public hiddenHexView As Boolean
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

    ' Suspend Events so updates of boxes don't trigger events (for controls, Enabled = True).
    ' This variable assists in preventing stack overflow of Events being triggered.
    Public SuspendEvents As Boolean

    ' Variables for plotting
    Public isBode As Boolean
    ''' <summary>
    ''' Like the other public flags, this starts False when the form is created and changes only
    ''' when code assigns it.
    ''' </summary>
    Public isPicRAO As Boolean 'True when Picture RAO is on

    ' Variables for Loop Filter design
    '  
    ' Variables Used:
    ' Nbox - Used for keeping the LBW constant by adjusting R and/or N
    ' Rbox - Used for keeping the LBW constant by adjusting R and/or N
    ' Mbox - Used for cycling values of the M Dividers
    Public NBoxPress As Boolean
    ''' <summary>
    ''' NBoxPress and RBoxPress are separate fields, so both can be True at the same time. Nothing
    ''' in these declarations makes one exclusive of the other.
    ''' </summary>
    Public RBoxPress As Boolean
    ''' <summary>
    ''' As a public field with no setter logic, this stays False until code assigns it. Nothing here
    ''' resets it afterwards.
    ''' </summary>
    Public badDLL As Boolean  ' Bad Dynamic Link Library (DLL) detected = True

    ' Lowest bandwidth set based on performance (line shown for graphs)
    Public optLBWkHz As Double

    'class to hold user settings

End Class
