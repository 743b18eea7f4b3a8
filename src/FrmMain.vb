' Declares the main window's controls, together with the state that ties the window to a serial
' port. The controls are combo boxes, text boxes, buttons, labels, two group boxes, a rich-text
' status box, a data grid and a timer. The state is a SerialPort object, a received-text buffer
' with a mutex beside it, a thread reference and several Boolean flags. The constructor builds the
' controls through InitializeComponent after the field initializers have run. Dispose releases the
' designer's component container before the base form's own cleanup.
Imports System.Threading
Imports System.IO.Ports
Imports IfaceConfig.Support

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in this class bind event handlers to each control, and
    ''' assigning a new control to a field moves those bindings to the new instance automatically.
    ''' </summary>
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents ComboSerialPorts As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBaudRate As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BtnConnect As System.Windows.Forms.Button
    Friend WithEvents TxtDeviceTitle As System.Windows.Forms.TextBox
    Friend WithEvents BtnSetFilterDepth As System.Windows.Forms.Button
    Friend WithEvents TxtNewFilterDepth As System.Windows.Forms.TextBox
    Friend WithEvents BtnSetBaud As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtSerialNumber As System.Windows.Forms.TextBox
    Friend WithEvents BtnSetSerial As System.Windows.Forms.Button
    Friend WithEvents TxtAutoSaveDelay As System.Windows.Forms.TextBox
    Friend WithEvents BtnSetAutosaveDelay As System.Windows.Forms.Button
    Friend WithEvents TxtADCReadDelay As System.Windows.Forms.TextBox
    Friend WithEvents BtnSetADCReadDelay As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ComboNewBaudrate As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents BtnReadSamplingInterval As System.Windows.Forms.Button
    Friend WithEvents BtnReadAutoSaveDelay As System.Windows.Forms.Button
    Friend WithEvents BtnReadFilterDepth As System.Windows.Forms.Button
    Friend WithEvents GroupDeviceInfo As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents BtnRTCEnable As System.Windows.Forms.Button
    Friend WithEvents BtnRTCDisable As System.Windows.Forms.Button
    Friend WithEvents GroupAdvancedSettings As System.Windows.Forms.GroupBox
    Friend WithEvents RTBStatus As System.Windows.Forms.RichTextBox
    Friend WithEvents BtnClearStatus As System.Windows.Forms.Button
    Friend WithEvents BtnHideAdvancedSettings As System.Windows.Forms.Button
    Friend WithEvents BtnLoadDefaults As System.Windows.Forms.Button
    Friend WithEvents BtnReadRelayOperationTime As System.Windows.Forms.Button
    Friend WithEvents TxtRelayOnTime As System.Windows.Forms.TextBox
    Friend WithEvents BtnApplyRelayOperationTime As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents BtnReadMsmtCaptureDelay As System.Windows.Forms.Button
    Friend WithEvents TxtMsmtCaptureDelay As System.Windows.Forms.TextBox
    Friend WithEvents BtnApplyMsmtCaptureDelay As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TxtADCChannel2 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TxtADCChannel1 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtSupportedPgmCount As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents BtnApplyAutoCorrectionChannel As System.Windows.Forms.Button
    Friend WithEvents BtnReadSupportedProgramCount As System.Windows.Forms.Button
    Friend WithEvents BtnSetSupportedProgramCount As System.Windows.Forms.Button
    Friend WithEvents BtnReadADCChannel2 As System.Windows.Forms.Button
    Friend WithEvents BtnSetADCChannel2 As System.Windows.Forms.Button
    Friend WithEvents BtnReadADCChannel1 As System.Windows.Forms.Button
    Friend WithEvents BtnSetADCChannel1 As System.Windows.Forms.Button
    Friend WithEvents ComboAutoCorrectionType As System.Windows.Forms.ComboBox
    Friend WithEvents BtnApplyAutoCorrectionType As System.Windows.Forms.Button
    Friend WithEvents GridMeasuredData As System.Windows.Forms.DataGridView
    Friend WithEvents BtnDeleteStoredMeasurements As System.Windows.Forms.Button
    Friend WithEvents BtnGetStoredMeasurements As System.Windows.Forms.Button
    Friend WithEvents BtnExportToCSV As System.Windows.Forms.Button
    Friend WithEvents BaseTimer As System.Windows.Forms.Timer
    Friend WithEvents BtnClearGridRows As System.Windows.Forms.Button
    Friend WithEvents BtnUpdateDateTime As System.Windows.Forms.Button
    Friend WithEvents BtnApplyKeypadType As System.Windows.Forms.Button
    Friend WithEvents ComboKeypadType As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents BtnReadCalcInterval As System.Windows.Forms.Button
    Friend WithEvents BtnApplyCalcInterval As System.Windows.Forms.Button
    Friend WithEvents TxtCalculationInterval As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ComboAutoCorrectionChannel As System.Windows.Forms.ComboBox

    'Fields
    Private _receivedData As String = ""
    ''' <summary>
    ''' Stays Nothing until code in the class assigns it. A Mutex is owned by the thread that
    ''' acquires it, so the thread that waits on it must also be the one that releases it.
    ''' </summary>
    Private _receivedDataMutex As Mutex
    ''' <summary>
    ''' Each of these flags takes its starting value from an integer read out of embedded data when
    ''' the form instance is created; any nonzero integer gives True and zero gives False.
    ''' </summary>
    Private _readLoopEnabled As Boolean = ResourceAccessors.EmbeddedData.ReadInt32(2760) <> 0
    Private _autoReadOnStart As Boolean = ResourceAccessors.EmbeddedData.ReadInt32(2764) <> 0
    Private _lastStatusText As String = ""
    Private _parseReplies As Boolean = ResourceAccessors.EmbeddedData.ReadInt32(2768) <> 0
    Private _inputBuffer As String
    Private _isInitialized As Boolean = ResourceAccessors.EmbeddedData.ReadInt32(2772) <> 0
    ''' <summary>
    ''' Created with the SerialPort defaults as part of field initialization, so it exists before
    ''' the constructor body runs; the port name and baud rate have to be set before the port is
    ''' opened.
    ''' </summary>
    Private _serialPort As SerialPort = New SerialPort()
    Private _readThread As Thread

    ''' <summary>
    ''' Field initializers, including the embedded-data reads and the SerialPort creation, have
    ''' already run when this body starts, so InitializeComponent only has to create and lay out the
    ''' controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed and releases its window handle
        ' even if disposing the component container throws.
        Try
            ' The disposing argument is True only when Dispose is called explicitly; on the
            ' finalizer path other managed objects may already be finalized, so they are left
            ' alone.
            If disposing Then
                ' The container can be Nothing when no designer component needed one, so it is
                ' checked before disposal.
                If _components IsNot Nothing Then
                    _components.Dispose()
                End If
            End If
        Finally
            ' Runs last so the base Form tears down its controls and handle after this class has
            ' released what it owns.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
