' Declares the state of a designer-generated Windows Forms form, and declares no methods. Public
' fields hold a Visual Basic Collection, six Double start values, an XDocument, and a resolution
' value with a units string; any code that can reach the form can read or replace them. Private
' arrays of WeightBox and Label, Long arrays and single labels hold controls built at run time.
' The Friend WithEvents fields are the designer's controls, declared so that handlers can bind to
' them with Handles clauses.
Imports System.Xml.Linq
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PressureForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Microsoft.VisualBasic.Collection indexes from 1, not 0, and can store items under string
    ''' keys. The field stays Nothing until it is assigned, so reading it before then throws a
    ''' NullReferenceException.
    ''' </summary>
    Public ReferenceList As Microsoft.VisualBasic.Collection
    ''' <summary>
    ''' These six Doubles start at 0.0 and are never set here, so a reader cannot tell a real zero
    ''' from a value that was never assigned.
    ''' </summary>
    Public startGrav As Double
    Public startTemp As Double
    Public startHead As Double
    Public startGravU As Double
    Public startTempU As Double
    Public startHeadU As Double
    ''' <summary>
    ''' This field is the reason System.Xml.Linq is imported. It stays Nothing until a document is
    ''' assigned or loaded into it.
    ''' </summary>
    Public standardData As XDocument
    ''' <summary>
    ''' digResolution defaults to 0.0 and digUnits to Nothing, not an empty string, so string
    ''' methods called on digUnits fail until it is set.
    ''' </summary>
    Public digResolution As Double
    Public digUnits As String

    ''' <summary>
    ''' These arrays are declared without bounds, so they stay Nothing until ReDim or an assignment
    ''' creates them, and reading Length or an element before that throws.
    ''' </summary>
    Private WeightLeft() As WeightBox
    Private WeightRight() As WeightBox

    ''' <summary>
    ''' lblLip holds WeightBox items, not Labels, even though its name suggests labels; code that
    ''' fills or reads it must use the WeightBox type.
    ''' </summary>
    Private lblLip() As WeightBox
    Private LongNomP() As Label
    Private LongID() As Label
    Private lblNomUnits As Label
    Private lbl As Label
    Private lblPistSN As Label
    Private lblID As Label

    ''' <summary>
    ''' Long is a 64-bit integer in Visual Basic. These arrays, like the WeightBox arrays, stay
    ''' Nothing until they are allocated.
    ''' </summary>
    Private LeftHandles() As Long
    Private RightHandles() As Long
    Private lblTrimHandle As Long

    ''' <summary>
    ''' An Integer field starts at 0, which is also a valid first array index, so an unset value
    ''' looks the same as index 0.
    ''' </summary>
    Private lblNomUnitsIndex As Integer

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods handle these controls' events with Handles clauses. Assigning a new
    ''' control to one of these fields moves those handlers from the old control to the new one.
    ''' Friend makes each field visible anywhere in the same assembly.
    ''' </summary>
    Friend WithEvents DeadWeightTesterDataToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CustomUnitsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Button4 As Button
    Friend WithEvents unitsHlpBtn As Button
    Friend WithEvents TBhlpBtn As Button
    Friend WithEvents LoadDemoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CheckForSoftwareUpdatesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents digRefPnl As Panel
    Friend WithEvents digitalRefDisp As Label
    Friend WithEvents Label52 As Label
    Friend WithEvents RadioButton5 As RadioButton
    Friend WithEvents RadioButton7 As RadioButton
    Friend WithEvents digUnitslbl As Label
    Friend WithEvents dueLbl As Label
    ''' <summary>
    ''' These two TabPage fields are declared like the other controls, so their events can also be
    ''' handled through Handles clauses.
    ''' </summary>
    Friend WithEvents DigRefTab As TabPage
    Friend WithEvents TruePressTab As TabPage
    Friend WithEvents Label51 As Label
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Button6 As Button
    Friend WithEvents Label59 As Label
    Friend WithEvents Button8 As Button
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents digTargPanel As Panel
    Friend WithEvents DigTargLabel As Label
    Friend WithEvents digTargTB As TextBox
    Friend WithEvents digStepUp As Button
    Friend WithEvents Label67 As Label
    Friend WithEvents Button15 As Button
    Friend WithEvents digStepTxt As TextBox
    Friend WithEvents DigIUTInfoPnl As Panel
    Friend WithEvents Label64 As Label
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents Button12 As Button
    Friend WithEvents Label65 As Label
    Friend WithEvents Button13 As Button
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents Label68 As Label
    Friend WithEvents Label69 As Label
    Friend WithEvents digInstType As ComboBox
    Friend WithEvents Label71 As Label
    Friend WithEvents Label72 As Label
    Friend WithEvents digRepTB As TextBox
    Friend WithEvents Label73 As Label
    Friend WithEvents digResTB As TextBox
    Friend WithEvents Panel17 As Panel
    Friend WithEvents IUTReadingTB As TextBox
    Friend WithEvents DirUp As RadioButton
    Friend WithEvents Label70 As Label
    Friend WithEvents DirAuto As RadioButton
    Friend WithEvents DirDown As RadioButton
    Friend WithEvents Panel15 As Panel
    Friend WithEvents Panel18 As Panel
    Friend WithEvents Label60 As Label
    Friend WithEvents Label61 As Label
    Friend WithEvents IUTResultPnl As Panel
    Friend WithEvents IUTCorrection As Label
    Friend WithEvents lblWarningSign2 As Label
    Friend WithEvents lblWarning1 As Label
    Friend WithEvents lblWarningSign1 As Label
    Friend WithEvents lblWarning2 As Label
    Friend WithEvents Label66 As Label
    Friend WithEvents IUTCorrUnc As Label
    Friend WithEvents Label76 As Label
    Friend WithEvents Label77 As Label
    Friend WithEvents Label74 As Label
    Friend WithEvents RichTextBox1 As RichTextBox
    Friend WithEvents corrResultDesc As RichTextBox
    Friend WithEvents RichTextBox3 As RichTextBox
    Friend WithEvents DwtIUTInfoPnl As Panel
    Friend WithEvents Label24 As Label
    Friend WithEvents Label49 As Label
    Friend WithEvents instrReading As TextBox
    Friend WithEvents Label38 As Label
    Friend WithEvents cboGaugeIndicator As ComboBox
    Friend WithEvents Label43 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents txtRepeatability As TextBox
    Friend WithEvents Label39 As Label
    Friend WithEvents txtResolution As TextBox
    Friend WithEvents Label63 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents chkTrimMasses2 As CheckBox
    Friend WithEvents Label37 As Label
    Friend WithEvents radPressureUnits As RadioButton
    Friend WithEvents radPercent As RadioButton
    Friend WithEvents Label21 As Label
    Friend WithEvents txtTolerance As TextBox
    Friend WithEvents Panel11 As Panel
    Friend WithEvents Panel10 As Panel
    Friend WithEvents Label35 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Label41 As Label
    Friend WithEvents OnNomLbl As Label
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents FileToolStripMenuItem3 As ToolStripMenuItem
    Friend WithEvents ImportToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents ExportToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem3 As ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem4 As ToolStripMenuItem
    Friend WithEvents ReferenceDataFileToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CustomUnitsDataFileToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ReferenceDataToAFilToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AllCustomUnitsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents AboutMivoLin2ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AboutAustralianPressureLaboratoryToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Splitter1 As Splitter
    Friend WithEvents Button16 As Button
    ''' <summary>
    ''' The designer's list of control fields ends here. Any new control added through the designer
    ''' gets a Friend WithEvents field of the same form.
    ''' </summary>
    Friend WithEvents CheckForUpdatesToolStripMenuItem As ToolStripMenuItem

End Class
