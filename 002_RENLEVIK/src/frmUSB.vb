' Declares a Windows Form's shared state, plus its construction and teardown. Field initializers
' allocate byte buffers, large untyped arrays, a data table, a stopwatch and a command executor
' once per form instance, and then the constructor builds the designer controls. Dispose releases
' the designer component container before passing control to the base form.
Imports System.IO.Ports
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports System
Imports System.Runtime.InteropServices
Imports System.Drawing.Imaging
Imports System.Threading.Timer
Imports System.Data
Imports Microsoft.Office.Interop
Imports System.Drawing.Text
Imports System.Windows
Imports System.Windows.Forms.MouseEventArgs
Imports System.Runtime.ExceptionServices
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Security.Cryptography
Imports OfficeOpenXml
Namespace RENLEVIK
Partial Public Class frmUSB
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These two control-keyed maps and the two flags below are only declared here; ReadOnly fixes
    ''' the dictionary references but not their contents.
    ''' </summary>
    Private ReadOnly _responsiveStates As New Dictionary(Of Control, ResponsiveControlState)()
    Private ReadOnly _responsiveParentSizes As New Dictionary(Of Control, Size)()
    Private _responsiveReady As Boolean
    Private _responsiveBusy As Boolean

#Region "Global Control/Variable Definitions"
    Dim receivedData As String = ""
    Private VendorID As Integer = 6017
    Private ProductID As Integer = 2186
    ''' <summary>
    ''' Untyped declarations like this one get their type from the Option Infer setting: Integer
    ''' when inference is on, Object otherwise.
    ''' </summary>
    Dim serialconnected = 0
    Dim simulate = 0
    Dim loopitcheck = 0
    Dim frmShown As Boolean = False
    ''' <summary>
    ''' A VB array bound is the highest index, so each of these five buffers holds 65 bytes, indexed
    ''' 0 through 64.
    ''' </summary>
    Dim BufferIn(64) As Byte
    Dim BufferOut(64) As Byte
    Dim Bufferdebug(64) As Byte
    Dim TEMPBufferIn(64) As Byte
    Dim TEMPBufferOut(64) As Byte
    Dim DfuSeCommand As String = "DfuSeCommand.exe"
    Dim DFUfile As String = ""
    Dim FirmUpdate = False
    ''' <summary>
    ''' WithEvents lets methods declared with Handles on this field receive its events, and each
    ''' form creates its own executor.
    ''' </summary>
    Private WithEvents _commandExecutor As New CommandExecutor()
    Dim correctchek = 0
    Dim incountbug = 0
    Dim outcountbug = 0
    Dim debugSE = 0
    Dim homechosen = 0
    Dim Seek = 0
    Dim okayishood = 0
    Dim Loopmode = 0
    Dim ScriptPaused = 0
    Dim Pastmachinechosen = 0
    Dim countloopdown = 0
    Dim countloopcounter = 0
    Dim autolayerpause = 0
    Dim formloadedflag = 0
    Dim checkscript = 0
    Dim loaded = 0
    ''' <summary>
    ''' Declared without an element type, these arrays hold Object slots; a bound of 200000 gives
    ''' 200001 slots, all allocated when the form is created.
    ''' </summary>
    Dim part1BobbinPosStore(200000)
    Dim part2FeedPosStore(200000)
    Dim part3SpeedPosStore(200000)
    Dim commentsinline(200000)
    Dim bigstorestring(2000000)
    Dim originalcommand(100000)
    Dim ok3jog = 0
    Dim G5inscript = 0
    Dim counterwind3(100000)
    Dim datalines(300000)
    Dim abramp = 0
    Dim readflash = 0
    Dim bufferCs = 0
    Dim ReadFF = 0
    Dim Rndm As New System.Random
    Public btByte(4) As Byte
    Dim myStopwatch As New Stopwatch
    ''' <summary>
    ''' This copies Elapsed from a stopwatch that has not started yet, so it begins at zero;
    ''' TimeSpan is a value type, so it does not track the stopwatch afterwards.
    ''' </summary>
    Dim elapsed As TimeSpan = myStopwatch.Elapsed
    Dim LV_table As New DataTable
    Dim LV_error As Boolean = False

    Dim LV_TableGen As Boolean = False
    Dim LV_DualFeeder As Boolean = False

    Dim LVDTCalc = New LVDTCalcualtions()
    Dim Commands As New List(Of String)
    Dim myPort As String()
    Dim temptextin = ""
    Dim Ahometrig = 0
    Dim Apausetrig = 0
    Dim Astarttrig = 0
    Dim Astoptrig = 0
    Dim DCcount = 0
    Dim MainFramCount = 0
    Dim MainFramSector = 0
    Dim ScriptRPMtarget = 0
    Dim TPLScriptcountit = 0
    Dim adtravel = 0
    Dim bufferdegree = 0
    Dim bufferfinish = 0
    Dim controlbits = 0
    Dim counterGB = 0
    Dim counterwind = 0
    Dim countflasher = 0
    Dim diags = 0
    Dim direction = 0
    Dim donotupdateondegree = 0
    Dim helpopen = 0
    Dim layerpausecheck = 0
    Dim machinecheck = 0
    Dim machinetype = 0
    Public mannotice = 0
    Dim motorconfigval = 0
    Dim motorenables = 0
    Dim onlycommanddone = 0
    Dim passit = 0
    Dim pausetype = 0
    Dim puaseforthis = 0
    Dim regcount5 = 0
    Dim resetFshmem = 0
    Dim setkeypress = 0
    Dim steptype = 0
    Dim stepup1 = 0
    Dim temppospause = 0
    Dim tempwindpause = 0
    Dim tempyspeed = 0
    Dim timmerout = 0
#End Region

    ''' <summary>
    ''' VB runs the field initializers above before this constructor body, so every buffer exists
    ''' before InitializeComponent creates the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base form dispose even if releasing the components throws, and the
        ' Nothing check covers a form whose container was never created.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class

End Namespace
