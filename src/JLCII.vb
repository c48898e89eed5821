Imports System
Imports System.IO.Ports

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class JLCII
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control field here is declared WithEvents, so handlers elsewhere in this partial class
    ''' can bind to it with Handles clauses; assigning a new instance to a field moves those
    ''' bindings to the new control.
    ''' </summary>
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents SBUSbutton As System.Windows.Forms.Button
    Friend WithEvents PictureBox29 As System.Windows.Forms.PictureBox
    Friend WithEvents Expert1 As System.Windows.Forms.Button
    Friend WithEvents Standard1 As System.Windows.Forms.Button
    Friend WithEvents AdapterNeeded As System.Windows.Forms.Button
    Friend WithEvents SBUSregister As System.Windows.Forms.Button
    ''' <summary>
    ''' A ComboBox reports SelectedIndex -1 while nothing is selected. Setting SelectedIndex or
    ''' SelectedItem in code raises SelectedIndexChanged just as a user choice does.
    ''' </summary>
    Friend WithEvents JETIEXconf As System.Windows.Forms.ComboBox
    Friend WithEvents Labeljetiexconf As System.Windows.Forms.Label
    Friend WithEvents LabelSBUSregister As System.Windows.Forms.Label
    Friend WithEvents JETIexTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents VoltageBox As System.Windows.Forms.PictureBox
    Friend WithEvents Expert2 As System.Windows.Forms.Button
    Friend WithEvents Standard2 As System.Windows.Forms.Button
    Friend WithEvents mAhPreWarnButton As System.Windows.Forms.Button
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents UDwiring As System.Windows.Forms.Button
    Friend WithEvents RatioByGear As System.Windows.Forms.Button
    Friend WithEvents RatioNumerical As System.Windows.Forms.Button
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents DB2Button As System.Windows.Forms.Button
    Friend WithEvents DB2 As System.Windows.Forms.ComboBox
    Friend WithEvents DB2label As System.Windows.Forms.Label
    ''' <summary>
    ''' As with JETIEXconf, Kport raises SelectedIndexChanged when code sets its selection, so a
    ''' handler for it also runs while the form fills in values.
    ''' </summary>
    Friend WithEvents Kport As System.Windows.Forms.ComboBox
    Friend WithEvents Kbutton As System.Windows.Forms.Button
    Friend WithEvents KportLabel As System.Windows.Forms.Label
    Friend WithEvents OptPortLabel As System.Windows.Forms.Label
    Friend WithEvents GWbutton As System.Windows.Forms.Button
    Friend WithEvents LObutton As System.Windows.Forms.Button
    Friend WithEvents FULLbutton As System.Windows.Forms.Button
    Friend WithEvents iFULLbutton As System.Windows.Forms.Button
    Friend WithEvents CVSproperties As System.Windows.Forms.Label
    ''' <summary>
    ''' A PowerPacks RectangleShape is drawn only while it belongs to a ShapeContainer. DisplayItems
    ''' therefore depends on ShapeContainer1 staying on the form.
    ''' </summary>
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents DisplayItems As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents CCfilterComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents CCfilterLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread, so its handler may touch controls
    ''' directly. A Tick is never raised while another UI handler is still running.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label113 As System.Windows.Forms.Label
    ''' <summary>
    ''' Like Timer1, Timer2 ticks on the UI thread.
    ''' </summary>
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents JTsel As System.Windows.Forms.ComboBox
    Friend WithEvents CVSproperties2 As System.Windows.Forms.Label
    ''' <summary>
    ''' CheckedChanged fires whether Checked is changed by the user or by code, so setting Mopto in
    ''' code runs any handler bound to it.
    ''' </summary>
    Friend WithEvents Mopto As System.Windows.Forms.CheckBox
    Friend WithEvents MoptoLabel As System.Windows.Forms.Label
    Friend WithEvents PictureBoxJLog2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents LCV4ubec As System.Windows.Forms.Button
    ''' <summary>
    ''' Value is a Decimal held between Minimum and Maximum; assigning a value outside that range
    ''' throws ArgumentOutOfRangeException instead of clamping it.
    ''' </summary>
    Friend WithEvents HBWidleVal_Select As System.Windows.Forms.NumericUpDown
    Friend WithEvents HBWidleValLabel As System.Windows.Forms.Label
    Friend WithEvents HVv3Button As System.Windows.Forms.Button
    Friend WithEvents HVv3Label As System.Windows.Forms.Label

    ''' <summary>
    ''' The codes 0 through 8 form one contiguous run, although M322AV (6) is declared after M322AP2
    ''' (7). A second group starts at 100, and the last two take 254 and 255, so every code here
    ''' fits in a single byte.
    ''' </summary>
    Private Const M322 As Integer = 0
    Private Const M322V As Integer = 1
    Private Const M322BID As Integer = 2
    Private Const M322B As Integer = 3
    Private Const M322BV As Integer = 4
    Private Const M322A As Integer = 5
    Private Const M322AP2 As Integer = 7
    Private Const M322AV As Integer = 6
    Private Const M322AVP1 As Integer = 8
    Private Const MD322 As Integer = 100
    Private Const MD322V As Integer = 101
    Private Const JBTL As Integer = 254
    Private Const SDmeas As Integer = 255

    ''' <summary>
    ''' Until code assigns them, the Integer fields in this block read as 0 and the String fields
    ''' read as Nothing, not as an empty string.
    ''' </summary>
    Private tpinion As Integer
    Private tgear As Integer
    Private conflineRead As String
    Private confline As String
    Private rememberedCOMuse As Integer
    Private rememberedftdispeed As Integer
    ''' <summary>
    ''' Both MeW and MeH are Integer, because in VB.NET the As clause applies to every name in the
    ''' declaration.
    ''' </summary>
    Private MeW, MeH As Integer
    Private exttempsensors_last As String
    Private lastjlog2 As String
    Private SwENAstatus As Integer
    ''' <summary>
    ''' lastCOM starts as Nothing, so comparing it with a port name before the first assignment
    ''' finds no match.
    ''' </summary>
    Private lastCOM As String
    ''' <summary>
    ''' Both names are Boolean and start as False.
    ''' </summary>
    Private LSdidsav, LSsav As Boolean
    ''' <summary>
    ''' savedJLog2 and lastjlog2 are independent fields, so assigning one leaves the other
    ''' unchanged.
    ''' </summary>
    Private savedJLog2 As String
End Class
