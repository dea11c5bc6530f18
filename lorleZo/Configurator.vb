' Declares the fields and lifetime of a Windows Forms configuration window. Field initializers run
' first, setting up the program folder, two bold fonts taken from the form's default font, image
' attributes, twelve-slot home button arrays, the dialog instances and false flags. The
' constructor then calls InitializeComponent to create the controls. Dispose releases the
' component container before handing off to the base form.
Imports System.ComponentModel
Imports System.IO
Imports System.Reflection

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Configurator
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' This menu is declared without WithEvents, so no Handles clause can bind to it; the Friend
    ''' WithEvents control fields below can have handlers attached through Handles.
    ''' </summary>
    Private mnMenu As System.Windows.Forms.MainMenu
    Friend WithEvents TextCalTop As System.Windows.Forms.Label
    Friend WithEvents TextCalCenter As System.Windows.Forms.Label
    Friend WithEvents lblCalendarBtn As System.Windows.Forms.Label
    Friend WithEvents pnlCalendarBtn As System.Windows.Forms.TextBox
    Friend WithEvents lblHomeNumBtnsXRow As System.Windows.Forms.Label
    Friend WithEvents HomeNumBtnsXRow As System.Windows.Forms.NumericUpDown
    Friend WithEvents ClockDimHour As System.Windows.Forms.NumericUpDown
    Friend WithEvents ClockColorHour As System.Windows.Forms.Button
    Friend WithEvents lblClockHour As System.Windows.Forms.Label
    Friend WithEvents ClockDimMin As System.Windows.Forms.NumericUpDown
    Friend WithEvents ClockColorMin As System.Windows.Forms.Button
    Friend WithEvents lblClockMinute As System.Windows.Forms.Label
    Friend WithEvents ClockDimSec As System.Windows.Forms.NumericUpDown
    Friend WithEvents ClockColorSec As System.Windows.Forms.Button
    Friend WithEvents lblClockSecond As System.Windows.Forms.Label
    Friend WithEvents lblClockBackArrow As System.Windows.Forms.Label
    Friend WithEvents ClockBackArrow As System.Windows.Forms.CheckBox
    Friend WithEvents lblClockArrowType As System.Windows.Forms.Label
    Friend WithEvents ClockArrowType As System.Windows.Forms.ComboBox
    Friend WithEvents TextBattery As System.Windows.Forms.TextBox
    Friend WithEvents lblTextBattery As System.Windows.Forms.Label
    Friend WithEvents TextSignal As System.Windows.Forms.TextBox
    Friend WithEvents lblTextSignal As System.Windows.Forms.Label
    Friend WithEvents lblShowClocks As System.Windows.Forms.Label
    Friend WithEvents ShowClocks As System.Windows.Forms.ComboBox
    Friend WithEvents ClockDigitalHour As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblClockDigitalHour As System.Windows.Forms.Label
    Friend WithEvents ClockDigitalDay As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblClockDigitalDay As System.Windows.Forms.Label
    Friend WithEvents TextBatteryDel As System.Windows.Forms.Button
    Friend WithEvents TextSignalDel As System.Windows.Forms.Button
    Friend WithEvents TextBatteryColor As System.Windows.Forms.Button
    Friend WithEvents TextSignalColor As System.Windows.Forms.Button
    Friend WithEvents TextColorCalTop As System.Windows.Forms.Button
    Friend WithEvents TextColorCalCenter As System.Windows.Forms.Button
    Friend WithEvents ClockDigitalHourColor As System.Windows.Forms.Button
    Friend WithEvents ClockDigitalDayColor As System.Windows.Forms.Button
    Friend WithEvents IconTextColor As System.Windows.Forms.Button
    Friend WithEvents BackIconsImageBrowse As System.Windows.Forms.Button
    Friend WithEvents BackIconsImageDel As System.Windows.Forms.Button
    Friend WithEvents BackIconsImage As System.Windows.Forms.TextBox
    Friend WithEvents lblBackIconsImage As System.Windows.Forms.Label
    Friend WithEvents BackTextColor As System.Windows.Forms.Button
    Friend WithEvents BackText As System.Windows.Forms.CheckBox
    Friend WithEvents lblBackText As System.Windows.Forms.Label
    Friend WithEvents lblShowFps As System.Windows.Forms.Label
    Friend WithEvents ShowFps As System.Windows.Forms.CheckBox
    Friend WithEvents BackTextRoundedColor As System.Windows.Forms.Button
    Friend WithEvents BackTextRounded As System.Windows.Forms.CheckBox
    Friend WithEvents lblBackTextRounded As System.Windows.Forms.Label
    Friend WithEvents HomeBtnOpenAnimColor As System.Windows.Forms.Button
    Friend WithEvents lblShowTaskBar As System.Windows.Forms.Label
    Friend WithEvents ShowTaskBar As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' It has no initializer, so it stays Nothing until a caller assigns it after construction.
    ''' </summary>
    Public SettingsOps As Settings
    ''' <summary>
    ''' This field initializer runs once per form instance, before InitializeComponent. The value
    ''' is the folder of the assembly's file, a plain local path.
    ''' </summary>
    Private DirProgram As String = Path.GetDirectoryName(Assembly.GetExecutingAssembly.Location)

    'font per tabpages
    Private fntTab As New Font(Font.Name, 16, FontStyle.Bold)
    ''' <summary>
    ''' Both fonts read Font.Name during field initialization, before InitializeComponent runs. They
    ''' therefore use the form's font name at that moment and keep sizes 16 and 26 even if the form
    ''' font is changed afterwards.
    ''' </summary>
    Private fntArrow As New Font(Font.Name, 26, FontStyle.Bold)

    'index transparency icons
    Private ia As New Imaging.ImageAttributes

    'rectangles next/prev page
    Private RectNext As Rectangle
    ''' <summary>
    ''' Both rectangles start as Rectangle.Empty, with zero location and size, until they are
    ''' assigned.
    ''' </summary>
    Private RectPrev As Rectangle

    'home page 3 preview buttons
    Private HomeBtnsActive(11) As Boolean
    ''' <summary>
    ''' Like HomeBtnsActive above, each array declared with bound 11 has twelve elements, indices 0
    ''' through 11. The String arrays start with Nothing in every slot, the Boolean arrays with
    ''' False, and the Color array with Color.Empty.
    ''' </summary>
    Private HomeBtnsType(11) As String
    Private HomeBtnsImm(11) As String
    Private HomeBtnsLink(11) As String
    Private HomeBtnsLinkArgs(11) As String
    Private HomeBtnsOpenAnim(11) As Boolean
    Private HomeBtnsOpenAnimColor(11) As Color
    Private HomeBtnLoad As Boolean = False

    'dialog
    Private FileDialog As New OpenFileDialogEx
    ''' <summary>
    ''' Each dialog is created once, together with the form, giving one instance per form.
    ''' </summary>
    Private ColorDialog As New ColorDialogEx

    'flags
    Private IconLoad As Boolean = False
    ''' <summary>
    ''' Both flags begin False for every new form instance.
    ''' </summary>
    Private Saved As Boolean = False


#Region " costruttore "

    ''' <summary>
    ''' The field initializers above have already run when InitializeComponent is called, so
    ''' DirProgram, the fonts and the arrays exist before any control is created.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

#End Region

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is Nothing when no container was created, and this check avoids a null
        ' reference. The container is disposed only on the explicit disposing path, not from a
        ' finalizer.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This call runs on both paths, so the base form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
