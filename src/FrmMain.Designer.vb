Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.ComboSerialPorts = New System.Windows.Forms.ComboBox()
        Me.ComboBaudRate = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtDeviceTitle = New System.Windows.Forms.TextBox()
        Me.BtnSetFilterDepth = New System.Windows.Forms.Button()
        Me.TxtNewFilterDepth = New System.Windows.Forms.TextBox()
        Me.BtnSetBaud = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtSerialNumber = New System.Windows.Forms.TextBox()
        Me.BtnSetSerial = New System.Windows.Forms.Button()
        Me.TxtAutoSaveDelay = New System.Windows.Forms.TextBox()
        Me.BtnSetAutosaveDelay = New System.Windows.Forms.Button()
        Me.TxtADCReadDelay = New System.Windows.Forms.TextBox()
        Me.BtnSetADCReadDelay = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ComboNewBaudrate = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.BtnReadSamplingInterval = New System.Windows.Forms.Button()
        Me.BtnReadAutoSaveDelay = New System.Windows.Forms.Button()
        Me.BtnReadFilterDepth = New System.Windows.Forms.Button()
        Me.GroupDeviceInfo = New System.Windows.Forms.GroupBox()
        Me.BtnReadSupportedProgramCount = New System.Windows.Forms.Button()
        Me.BtnUpdateDateTime = New System.Windows.Forms.Button()
        Me.BtnSetSupportedProgramCount = New System.Windows.Forms.Button()
        Me.BtnClearGridRows = New System.Windows.Forms.Button()
        Me.BtnExportToCSV = New System.Windows.Forms.Button()
        Me.GridMeasuredData = New System.Windows.Forms.DataGridView()
        Me.BtnDeleteStoredMeasurements = New System.Windows.Forms.Button()
        Me.BtnGetStoredMeasurements = New System.Windows.Forms.Button()
        Me.BtnReadRelayOperationTime = New System.Windows.Forms.Button()
        Me.TxtRelayOnTime = New System.Windows.Forms.TextBox()
        Me.BtnApplyRelayOperationTime = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TxtSupportedPgmCount = New System.Windows.Forms.TextBox()
        Me.BtnReadMsmtCaptureDelay = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtMsmtCaptureDelay = New System.Windows.Forms.TextBox()
        Me.BtnApplyMsmtCaptureDelay = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GroupAdvancedSettings = New System.Windows.Forms.GroupBox()
        Me.ComboAutoCorrectionChannel = New System.Windows.Forms.ComboBox()
        Me.BtnReadCalcInterval = New System.Windows.Forms.Button()
        Me.BtnApplyCalcInterval = New System.Windows.Forms.Button()
        Me.TxtCalculationInterval = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.BtnApplyKeypadType = New System.Windows.Forms.Button()
        Me.ComboKeypadType = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.BtnApplyAutoCorrectionType = New System.Windows.Forms.Button()
        Me.BtnReadADCChannel2 = New System.Windows.Forms.Button()
        Me.BtnSetADCChannel2 = New System.Windows.Forms.Button()
        Me.BtnReadADCChannel1 = New System.Windows.Forms.Button()
        Me.BtnLoadDefaults = New System.Windows.Forms.Button()
        Me.BtnSetADCChannel1 = New System.Windows.Forms.Button()
        Me.ComboAutoCorrectionType = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.BtnApplyAutoCorrectionChannel = New System.Windows.Forms.Button()
        Me.TxtADCChannel2 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxtADCChannel1 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.BtnHideAdvancedSettings = New System.Windows.Forms.Button()
        Me.RTBStatus = New System.Windows.Forms.RichTextBox()
        Me.BtnRTCDisable = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.BtnRTCEnable = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.BtnClearStatus = New System.Windows.Forms.Button()
        Me.BtnConnect = New System.Windows.Forms.Button()
        Me.BaseTimer = New System.Windows.Forms.Timer(Me._components)
        Me.GroupDeviceInfo.SuspendLayout()
        CType(Me.GridMeasuredData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupAdvancedSettings.SuspendLayout()
        Me.SuspendLayout()
        '
        'ComboSerialPorts
        '
        Me.ComboSerialPorts.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboSerialPorts.FormattingEnabled = True
        Me.ComboSerialPorts.Location = New System.Drawing.Point(101, 12)
        Me.ComboSerialPorts.Name = "ComboSerialPorts"
        Me.ComboSerialPorts.Size = New System.Drawing.Size(60, 21)
        Me.ComboSerialPorts.TabIndex = 0
        '
        'ComboBaudRate
        '
        Me.ComboBaudRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBaudRate.FormattingEnabled = True
        Me.ComboBaudRate.Location = New System.Drawing.Point(174, 12)
        Me.ComboBaudRate.Name = "ComboBaudRate"
        Me.ComboBaudRate.Size = New System.Drawing.Size(74, 21)
        Me.ComboBaudRate.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(0, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Скорость (порта)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(254, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(97, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Скорость (модема)"
        '
        'TxtDeviceTitle
        '
        Me.TxtDeviceTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtDeviceTitle.Location = New System.Drawing.Point(168, 308)
        Me.TxtDeviceTitle.Name = "TxtDeviceTitle"
        Me.TxtDeviceTitle.ReadOnly = True
        Me.TxtDeviceTitle.Size = New System.Drawing.Size(86, 24)
        Me.TxtDeviceTitle.TabIndex = 24
        '
        'BtnSetFilterDepth
        '
        Me.BtnSetFilterDepth.Location = New System.Drawing.Point(4, 3)
        Me.BtnSetFilterDepth.Name = "BtnSetFilterDepth"
        Me.BtnSetFilterDepth.Size = New System.Drawing.Size(120, 31)
        Me.BtnSetFilterDepth.TabIndex = 27
        Me.BtnSetFilterDepth.Text = "Изменить"
        Me.BtnSetFilterDepth.UseVisualStyleBackColor = True
        '
        'TxtNewFilterDepth
        '
        Me.TxtNewFilterDepth.Location = New System.Drawing.Point(168, 356)
        Me.TxtNewFilterDepth.MaxLength = 64
        Me.TxtNewFilterDepth.Name = "TxtNewFilterDepth"
        Me.TxtNewFilterDepth.Size = New System.Drawing.Size(200, 24)
        Me.TxtNewFilterDepth.TabIndex = 44
        Me.TxtNewFilterDepth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnSetBaud
        '
        Me.BtnSetBaud.Location = New System.Drawing.Point(373, 356)
        Me.BtnSetBaud.Name = "BtnSetBaud"
        Me.BtnSetBaud.Size = New System.Drawing.Size(120, 24)
        Me.BtnSetBaud.TabIndex = 45
        Me.BtnSetBaud.Text = "Изменить"
        Me.BtnSetBaud.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 204)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(141, 13)
        Me.Label4.TabIndex = 46
        Me.Label4.Text = "Серийный номер модема"
        '
        'TxtSerialNumber
        '
        Me.TxtSerialNumber.Location = New System.Drawing.Point(168, 332)
        Me.TxtSerialNumber.MaxLength = 4
        Me.TxtSerialNumber.Name = "TxtSerialNumber"
        Me.TxtSerialNumber.Size = New System.Drawing.Size(86, 24)
        Me.TxtSerialNumber.TabIndex = 47
        '
        'BtnSetSerial
        '
        Me.BtnSetSerial.Location = New System.Drawing.Point(339, 332)
        Me.BtnSetSerial.Name = "BtnSetSerial"
        Me.BtnSetSerial.Size = New System.Drawing.Size(120, 24)
        Me.BtnSetSerial.TabIndex = 48
        Me.BtnSetSerial.Text = "Изменить"
        Me.BtnSetSerial.UseVisualStyleBackColor = True
        '
        'TxtAutoSaveDelay
        '
        Me.TxtAutoSaveDelay.Location = New System.Drawing.Point(168, 196)
        Me.TxtAutoSaveDelay.MaxLength = 5
        Me.TxtAutoSaveDelay.Name = "TxtAutoSaveDelay"
        Me.TxtAutoSaveDelay.Size = New System.Drawing.Size(86, 24)
        Me.TxtAutoSaveDelay.TabIndex = 49
        Me.TxtAutoSaveDelay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnSetAutosaveDelay
        '
        Me.BtnSetAutosaveDelay.Location = New System.Drawing.Point(431, 3)
        Me.BtnSetAutosaveDelay.Name = "BtnSetAutosaveDelay"
        Me.BtnSetAutosaveDelay.Size = New System.Drawing.Size(62, 187)
        Me.BtnSetAutosaveDelay.TabIndex = 50
        Me.BtnSetAutosaveDelay.Text = "Изменить"
        Me.BtnSetAutosaveDelay.UseVisualStyleBackColor = True
        '
        'TxtADCReadDelay
        '
        Me.TxtADCReadDelay.Location = New System.Drawing.Point(624, 82)
        Me.TxtADCReadDelay.MaxLength = 1
        Me.TxtADCReadDelay.Name = "TxtADCReadDelay"
        Me.TxtADCReadDelay.Size = New System.Drawing.Size(86, 24)
        Me.TxtADCReadDelay.TabIndex = 65
        Me.TxtADCReadDelay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnSetADCReadDelay
        '
        Me.BtnSetADCReadDelay.Location = New System.Drawing.Point(310, 117)
        Me.BtnSetADCReadDelay.Name = "BtnSetADCReadDelay"
        Me.BtnSetADCReadDelay.Size = New System.Drawing.Size(119, 31)
        Me.BtnSetADCReadDelay.TabIndex = 86
        Me.BtnSetADCReadDelay.Text = "Изменить"
        Me.BtnSetADCReadDelay.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(569, 480)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(13, 13)
        Me.Label3.TabIndex = 51
        Me.Label3.Text = "0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(569, 504)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(13, 13)
        Me.Label5.TabIndex = 52
        Me.Label5.Text = "0"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(569, 535)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(13, 13)
        Me.Label6.TabIndex = 53
        Me.Label6.Text = "0"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(569, 559)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(13, 13)
        Me.Label8.TabIndex = 54
        Me.Label8.Text = "0"
        '
        'ComboNewBaudrate
        '
        Me.ComboNewBaudrate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboNewBaudrate.FormattingEnabled = True
        Me.ComboNewBaudrate.Items.AddRange(New Object() {"Меркурий 230 ART", "Меркурий 231 ART-00", "Меркурий 233 ARM", "Меркурий 234 ARTM-00", "Меркурий 236 ART-00", "Меркурий 206"})
        Me.ComboNewBaudrate.Location = New System.Drawing.Point(365, 12)
        Me.ComboNewBaudrate.Name = "ComboNewBaudrate"
        Me.ComboNewBaudrate.Size = New System.Drawing.Size(74, 21)
        Me.ComboNewBaudrate.TabIndex = 56
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(568, 83)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(49, 13)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = " display "
        '
        'BtnReadSamplingInterval
        '
        Me.BtnReadSamplingInterval.Location = New System.Drawing.Point(4, 495)
        Me.BtnReadSamplingInterval.Name = "BtnReadSamplingInterval"
        Me.BtnReadSamplingInterval.Size = New System.Drawing.Size(120, 33)
        Me.BtnReadSamplingInterval.TabIndex = 61
        Me.BtnReadSamplingInterval.Text = "Обновить"
        Me.BtnReadSamplingInterval.UseVisualStyleBackColor = True
        '
        'BtnReadAutoSaveDelay
        '
        Me.BtnReadAutoSaveDelay.Location = New System.Drawing.Point(4, 91)
        Me.BtnReadAutoSaveDelay.Name = "BtnReadAutoSaveDelay"
        Me.BtnReadAutoSaveDelay.Size = New System.Drawing.Size(120, 31)
        Me.BtnReadAutoSaveDelay.TabIndex = 62
        Me.BtnReadAutoSaveDelay.Text = "Обновить"
        Me.BtnReadAutoSaveDelay.UseVisualStyleBackColor = True
        '
        'BtnReadFilterDepth
        '
        Me.BtnReadFilterDepth.Location = New System.Drawing.Point(259, 277)
        Me.BtnReadFilterDepth.Name = "BtnReadFilterDepth"
        Me.BtnReadFilterDepth.Size = New System.Drawing.Size(194, 28)
        Me.BtnReadFilterDepth.TabIndex = 64
        Me.BtnReadFilterDepth.Text = "Обновить"
        Me.BtnReadFilterDepth.UseVisualStyleBackColor = True
        '
        'GroupDeviceInfo
        '
        Me.GroupDeviceInfo.Controls.Add(Me.BtnReadSupportedProgramCount)
        Me.GroupDeviceInfo.Controls.Add(Me.BtnUpdateDateTime)
        Me.GroupDeviceInfo.Controls.Add(Me.BtnSetSupportedProgramCount)
        Me.GroupDeviceInfo.Controls.Add(Me.BtnClearGridRows)
        Me.GroupDeviceInfo.Controls.Add(Me.BtnExportToCSV)
        Me.GroupDeviceInfo.Controls.Add(Me.GridMeasuredData)
        Me.GroupDeviceInfo.Controls.Add(Me.BtnDeleteStoredMeasurements)
        Me.GroupDeviceInfo.Controls.Add(Me.BtnGetStoredMeasurements)
        Me.GroupDeviceInfo.Controls.Add(Me.BtnReadRelayOperationTime)
        Me.GroupDeviceInfo.Controls.Add(Me.TxtRelayOnTime)
        Me.GroupDeviceInfo.Controls.Add(Me.BtnApplyRelayOperationTime)
        Me.GroupDeviceInfo.Controls.Add(Me.Label17)
        Me.GroupDeviceInfo.Controls.Add(Me.TxtSupportedPgmCount)
        Me.GroupDeviceInfo.Controls.Add(Me.BtnReadMsmtCaptureDelay)
        Me.GroupDeviceInfo.Controls.Add(Me.Label11)
        Me.GroupDeviceInfo.Controls.Add(Me.TxtMsmtCaptureDelay)
        Me.GroupDeviceInfo.Controls.Add(Me.BtnApplyMsmtCaptureDelay)
        Me.GroupDeviceInfo.Controls.Add(Me.Label16)
        Me.GroupDeviceInfo.Controls.Add(Me.BtnReadFilterDepth)
        Me.GroupDeviceInfo.Controls.Add(Me.TxtNewFilterDepth)
        Me.GroupDeviceInfo.Controls.Add(Me.BtnSetFilterDepth)
        Me.GroupDeviceInfo.Controls.Add(Me.Label5)
        Me.GroupDeviceInfo.Enabled = False
        Me.GroupDeviceInfo.Location = New System.Drawing.Point(37, 93)
        Me.GroupDeviceInfo.Name = "GroupDeviceInfo"
        Me.GroupDeviceInfo.Size = New System.Drawing.Size(1149, 83)
        Me.GroupDeviceInfo.TabIndex = 88
        Me.GroupDeviceInfo.TabStop = False
        Me.GroupDeviceInfo.Text = "Управление модемом"
        '
        'BtnReadSupportedProgramCount
        '
        Me.BtnReadSupportedProgramCount.Location = New System.Drawing.Point(737, -1)
        Me.BtnReadSupportedProgramCount.Name = "BtnReadSupportedProgramCount"
        Me.BtnReadSupportedProgramCount.Size = New System.Drawing.Size(120, 31)
        Me.BtnReadSupportedProgramCount.TabIndex = 103
        Me.BtnReadSupportedProgramCount.Text = "Обновить"
        Me.BtnReadSupportedProgramCount.UseVisualStyleBackColor = True
        '
        'BtnUpdateDateTime
        '
        Me.BtnUpdateDateTime.Location = New System.Drawing.Point(737, 51)
        Me.BtnUpdateDateTime.Name = "BtnUpdateDateTime"
        Me.BtnUpdateDateTime.Size = New System.Drawing.Size(120, 31)
        Me.BtnUpdateDateTime.TabIndex = 102
        Me.BtnUpdateDateTime.Text = "Обновить"
        Me.BtnUpdateDateTime.UseVisualStyleBackColor = True
        '
        'BtnSetSupportedProgramCount
        '
        Me.BtnSetSupportedProgramCount.Location = New System.Drawing.Point(588, 51)
        Me.BtnSetSupportedProgramCount.Name = "BtnSetSupportedProgramCount"
        Me.BtnSetSupportedProgramCount.Size = New System.Drawing.Size(120, 31)
        Me.BtnSetSupportedProgramCount.TabIndex = 100
        Me.BtnSetSupportedProgramCount.Text = "Изменить"
        Me.BtnSetSupportedProgramCount.UseVisualStyleBackColor = True
        '
        'BtnClearGridRows
        '
        Me.BtnClearGridRows.Location = New System.Drawing.Point(588, 16)
        Me.BtnClearGridRows.Name = "BtnClearGridRows"
        Me.BtnClearGridRows.Size = New System.Drawing.Size(120, 31)
        Me.BtnClearGridRows.TabIndex = 103
        Me.BtnClearGridRows.Text = "Изм. группу"
        Me.BtnClearGridRows.UseVisualStyleBackColor = True
        '
        'BtnExportToCSV
        '
        Me.BtnExportToCSV.Location = New System.Drawing.Point(1024, 16)
        Me.BtnExportToCSV.Name = "BtnExportToCSV"
        Me.BtnExportToCSV.Size = New System.Drawing.Size(120, 31)
        Me.BtnExportToCSV.TabIndex = 106
        Me.BtnExportToCSV.Text = "Очистить"
        Me.BtnExportToCSV.UseVisualStyleBackColor = True
        '
        'GridMeasuredData
        '
        Me.GridMeasuredData.AllowUserToAddRows = False
        Me.GridMeasuredData.AllowUserToDeleteRows = False
        Me.GridMeasuredData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridMeasuredData.Location = New System.Drawing.Point(1466, 512)
        Me.GridMeasuredData.Name = "GridMeasuredData"
        Me.GridMeasuredData.ReadOnly = True
        Me.GridMeasuredData.Size = New System.Drawing.Size(432, 194)
        Me.GridMeasuredData.TabIndex = 104
        '
        'BtnDeleteStoredMeasurements
        '
        Me.BtnDeleteStoredMeasurements.Location = New System.Drawing.Point(1024, 51)
        Me.BtnDeleteStoredMeasurements.Name = "BtnDeleteStoredMeasurements"
        Me.BtnDeleteStoredMeasurements.Size = New System.Drawing.Size(120, 31)
        Me.BtnDeleteStoredMeasurements.TabIndex = 107
        Me.BtnDeleteStoredMeasurements.Text = "Сохранить файл"
        Me.BtnDeleteStoredMeasurements.UseVisualStyleBackColor = True
        Me.BtnDeleteStoredMeasurements.Visible = False
        '
        'BtnGetStoredMeasurements
        '
        Me.BtnGetStoredMeasurements.Location = New System.Drawing.Point(456, 63)
        Me.BtnGetStoredMeasurements.Name = "BtnGetStoredMeasurements"
        Me.BtnGetStoredMeasurements.Size = New System.Drawing.Size(120, 31)
        Me.BtnGetStoredMeasurements.TabIndex = 75
        Me.BtnGetStoredMeasurements.Text = "Чт. все группы"
        Me.BtnGetStoredMeasurements.UseVisualStyleBackColor = True
        '
        'BtnReadRelayOperationTime
        '
        Me.BtnReadRelayOperationTime.Location = New System.Drawing.Point(456, 16)
        Me.BtnReadRelayOperationTime.Name = "BtnReadRelayOperationTime"
        Me.BtnReadRelayOperationTime.Size = New System.Drawing.Size(120, 31)
        Me.BtnReadRelayOperationTime.TabIndex = 105
        Me.BtnReadRelayOperationTime.Text = "Обновить"
        Me.BtnReadRelayOperationTime.UseVisualStyleBackColor = True
        '
        'TxtRelayOnTime
        '
        Me.TxtRelayOnTime.Location = New System.Drawing.Point(219, 12)
        Me.TxtRelayOnTime.MaxLength = 15
        Me.TxtRelayOnTime.Name = "TxtRelayOnTime"
        Me.TxtRelayOnTime.Size = New System.Drawing.Size(87, 24)
        Me.TxtRelayOnTime.TabIndex = 98
        Me.TxtRelayOnTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnApplyRelayOperationTime
        '
        Me.BtnApplyRelayOperationTime.Location = New System.Drawing.Point(325, 43)
        Me.BtnApplyRelayOperationTime.Name = "BtnApplyRelayOperationTime"
        Me.BtnApplyRelayOperationTime.Size = New System.Drawing.Size(121, 31)
        Me.BtnApplyRelayOperationTime.TabIndex = 99
        Me.BtnApplyRelayOperationTime.Text = "Изменить"
        Me.BtnApplyRelayOperationTime.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(4, 17)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(208, 13)
        Me.Label17.TabIndex = 14
        Me.Label17.Text = "Сетевой адрес Ethernet-модема N:"
        '
        'TxtSupportedPgmCount
        '
        Me.TxtSupportedPgmCount.Location = New System.Drawing.Point(219, 43)
        Me.TxtSupportedPgmCount.MaxLength = 12
        Me.TxtSupportedPgmCount.Name = "TxtSupportedPgmCount"
        Me.TxtSupportedPgmCount.Size = New System.Drawing.Size(87, 24)
        Me.TxtSupportedPgmCount.TabIndex = 96
        Me.TxtSupportedPgmCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnReadMsmtCaptureDelay
        '
        Me.BtnReadMsmtCaptureDelay.Location = New System.Drawing.Point(311, 11)
        Me.BtnReadMsmtCaptureDelay.Name = "BtnReadMsmtCaptureDelay"
        Me.BtnReadMsmtCaptureDelay.Size = New System.Drawing.Size(135, 31)
        Me.BtnReadMsmtCaptureDelay.TabIndex = 97
        Me.BtnReadMsmtCaptureDelay.Text = "Обновить"
        Me.BtnReadMsmtCaptureDelay.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(132, 122)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(178, 13)
        Me.Label11.TabIndex = 16
        Me.Label11.Text = "Аппаратная версия устройства N:"
        '
        'TxtMsmtCaptureDelay
        '
        Me.TxtMsmtCaptureDelay.Location = New System.Drawing.Point(624, 115)
        Me.TxtMsmtCaptureDelay.MaxLength = 1
        Me.TxtMsmtCaptureDelay.Name = "TxtMsmtCaptureDelay"
        Me.TxtMsmtCaptureDelay.Size = New System.Drawing.Size(86, 24)
        Me.TxtMsmtCaptureDelay.TabIndex = 70
        Me.TxtMsmtCaptureDelay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnApplyMsmtCaptureDelay
        '
        Me.BtnApplyMsmtCaptureDelay.Location = New System.Drawing.Point(716, 115)
        Me.BtnApplyMsmtCaptureDelay.Name = "BtnApplyMsmtCaptureDelay"
        Me.BtnApplyMsmtCaptureDelay.Size = New System.Drawing.Size(120, 24)
        Me.BtnApplyMsmtCaptureDelay.TabIndex = 71
        Me.BtnApplyMsmtCaptureDelay.Text = "Изменить"
        Me.BtnApplyMsmtCaptureDelay.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(567, 22)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(215, 13)
        Me.Label16.TabIndex = 85
        Me.Label16.Text = "Дата компиляции программного обеспечения"
        '
        'GroupAdvancedSettings
        '
        Me.GroupAdvancedSettings.Controls.Add(Me.ComboAutoCorrectionChannel)
        Me.GroupAdvancedSettings.Controls.Add(Me.BtnReadCalcInterval)
        Me.GroupAdvancedSettings.Controls.Add(Me.BtnApplyCalcInterval)
        Me.GroupAdvancedSettings.Controls.Add(Me.TxtCalculationInterval)
        Me.GroupAdvancedSettings.Controls.Add(Me.Label15)
        Me.GroupAdvancedSettings.Controls.Add(Me.BtnApplyKeypadType)
        Me.GroupAdvancedSettings.Controls.Add(Me.ComboKeypadType)
        Me.GroupAdvancedSettings.Controls.Add(Me.Label14)
        Me.GroupAdvancedSettings.Controls.Add(Me.BtnApplyAutoCorrectionType)
        Me.GroupAdvancedSettings.Controls.Add(Me.BtnReadADCChannel2)
        Me.GroupAdvancedSettings.Controls.Add(Me.BtnSetADCChannel2)
        Me.GroupAdvancedSettings.Controls.Add(Me.BtnReadADCChannel1)
        Me.GroupAdvancedSettings.Controls.Add(Me.BtnLoadDefaults)
        Me.GroupAdvancedSettings.Controls.Add(Me.BtnSetADCChannel1)
        Me.GroupAdvancedSettings.Controls.Add(Me.ComboAutoCorrectionType)
        Me.GroupAdvancedSettings.Controls.Add(Me.Label13)
        Me.GroupAdvancedSettings.Controls.Add(Me.BtnApplyAutoCorrectionChannel)
        Me.GroupAdvancedSettings.Controls.Add(Me.TxtADCChannel2)
        Me.GroupAdvancedSettings.Controls.Add(Me.Label10)
        Me.GroupAdvancedSettings.Controls.Add(Me.TxtADCChannel1)
        Me.GroupAdvancedSettings.Controls.Add(Me.Label7)
        Me.GroupAdvancedSettings.Controls.Add(Me.BtnHideAdvancedSettings)
        Me.GroupAdvancedSettings.Controls.Add(Me.RTBStatus)
        Me.GroupAdvancedSettings.Controls.Add(Me.BtnRTCDisable)
        Me.GroupAdvancedSettings.Controls.Add(Me.Label12)
        Me.GroupAdvancedSettings.Controls.Add(Me.TxtSerialNumber)
        Me.GroupAdvancedSettings.Controls.Add(Me.BtnReadAutoSaveDelay)
        Me.GroupAdvancedSettings.Controls.Add(Me.BtnRTCEnable)
        Me.GroupAdvancedSettings.Controls.Add(Me.Label4)
        Me.GroupAdvancedSettings.Controls.Add(Me.BtnSetSerial)
        Me.GroupAdvancedSettings.Controls.Add(Me.BtnReadSamplingInterval)
        Me.GroupAdvancedSettings.Controls.Add(Me.TxtADCReadDelay)
        Me.GroupAdvancedSettings.Controls.Add(Me.BtnSetAutosaveDelay)
        Me.GroupAdvancedSettings.Controls.Add(Me.TxtAutoSaveDelay)
        Me.GroupAdvancedSettings.Controls.Add(Me.BtnSetADCReadDelay)
        Me.GroupAdvancedSettings.Controls.Add(Me.Label3)
        Me.GroupAdvancedSettings.Controls.Add(Me.Label8)
        Me.GroupAdvancedSettings.Controls.Add(Me.BtnSetBaud)
        Me.GroupAdvancedSettings.Controls.Add(Me.Label6)
        Me.GroupAdvancedSettings.Controls.Add(Me.ComboNewBaudrate)
        Me.GroupAdvancedSettings.Enabled = False
        Me.GroupAdvancedSettings.Location = New System.Drawing.Point(15, 182)
        Me.GroupAdvancedSettings.Name = "GroupAdvancedSettings"
        Me.GroupAdvancedSettings.Size = New System.Drawing.Size(1178, 491)
        Me.GroupAdvancedSettings.TabIndex = 91
        Me.GroupAdvancedSettings.TabStop = False
        Me.GroupAdvancedSettings.Text = "Работа с сечтиком"
        Me.GroupAdvancedSettings.Visible = False
        '
        'ComboAutoCorrectionChannel
        '
        Me.ComboAutoCorrectionChannel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboAutoCorrectionChannel.FormattingEnabled = True
        Me.ComboAutoCorrectionChannel.Items.AddRange(New Object() {"1. 100000 точек для 1 счетчика", "2. 50000 точек для 2 счетчиков", "3. 33333 точек для 3 счетчиков", "4. 25000 точек для 4 счетчиков", "5. 20000 точек для 5 счетчиков"})
        Me.ComboAutoCorrectionChannel.Location = New System.Drawing.Point(1013, 85)
        Me.ComboAutoCorrectionChannel.Name = "ComboAutoCorrectionChannel"
        Me.ComboAutoCorrectionChannel.Size = New System.Drawing.Size(206, 21)
        Me.ComboAutoCorrectionChannel.TabIndex = 96
        '
        'BtnReadCalcInterval
        '
        Me.BtnReadCalcInterval.Location = New System.Drawing.Point(368, 245)
        Me.BtnReadCalcInterval.Name = "BtnReadCalcInterval"
        Me.BtnReadCalcInterval.Size = New System.Drawing.Size(120, 31)
        Me.BtnReadCalcInterval.TabIndex = 86
        Me.BtnReadCalcInterval.Text = "Обновить"
        Me.BtnReadCalcInterval.UseVisualStyleBackColor = True
        '
        'BtnApplyCalcInterval
        '
        Me.BtnApplyCalcInterval.Location = New System.Drawing.Point(107, 245)
        Me.BtnApplyCalcInterval.Name = "BtnApplyCalcInterval"
        Me.BtnApplyCalcInterval.Size = New System.Drawing.Size(120, 24)
        Me.BtnApplyCalcInterval.TabIndex = 80
        Me.BtnApplyCalcInterval.Text = "Изменить"
        Me.BtnApplyCalcInterval.UseVisualStyleBackColor = True
        '
        'TxtCalculationInterval
        '
        Me.TxtCalculationInterval.Location = New System.Drawing.Point(124, 208)
        Me.TxtCalculationInterval.MaxLength = 4
        Me.TxtCalculationInterval.Name = "TxtCalculationInterval"
        Me.TxtCalculationInterval.Size = New System.Drawing.Size(75, 24)
        Me.TxtCalculationInterval.TabIndex = 74
        Me.TxtCalculationInterval.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(1010, 507)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(228, 13)
        Me.Label15.TabIndex = 36
        Me.Label15.Text = "Изменить пароль на входном интерфейсе"
        '
        'BtnApplyKeypadType
        '
        Me.BtnApplyKeypadType.Location = New System.Drawing.Point(10, 356)
        Me.BtnApplyKeypadType.Name = "BtnApplyKeypadType"
        Me.BtnApplyKeypadType.Size = New System.Drawing.Size(150, 31)
        Me.BtnApplyKeypadType.TabIndex = 106
        Me.BtnApplyKeypadType.Text = "Изменить"
        Me.BtnApplyKeypadType.UseVisualStyleBackColor = True
        '
        'ComboKeypadType
        '
        Me.ComboKeypadType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboKeypadType.FormattingEnabled = True
        Me.ComboKeypadType.Items.AddRange(New Object() {"Суммарная", "A+. Прям. актив."})
        Me.ComboKeypadType.Location = New System.Drawing.Point(1013, 348)
        Me.ComboKeypadType.Name = "ComboKeypadType"
        Me.ComboKeypadType.Size = New System.Drawing.Size(119, 21)
        Me.ComboKeypadType.TabIndex = 69
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(1011, 332)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(40, 13)
        Me.Label14.TabIndex = 68
        Me.Label14.Text = "Фаза"
        '
        'BtnApplyAutoCorrectionType
        '
        Me.BtnApplyAutoCorrectionType.Location = New System.Drawing.Point(707, 162)
        Me.BtnApplyAutoCorrectionType.Name = "BtnApplyAutoCorrectionType"
        Me.BtnApplyAutoCorrectionType.Size = New System.Drawing.Size(188, 56)
        Me.BtnApplyAutoCorrectionType.TabIndex = 105
        Me.BtnApplyAutoCorrectionType.Text = "Изменить"
        Me.BtnApplyAutoCorrectionType.UseVisualStyleBackColor = True
        '
        'BtnReadADCChannel2
        '
        Me.BtnReadADCChannel2.Location = New System.Drawing.Point(229, 344)
        Me.BtnReadADCChannel2.Name = "BtnReadADCChannel2"
        Me.BtnReadADCChannel2.Size = New System.Drawing.Size(225, 20)
        Me.BtnReadADCChannel2.TabIndex = 83
        Me.BtnReadADCChannel2.Text = "Обновить"
        Me.BtnReadADCChannel2.UseVisualStyleBackColor = True
        '
        'BtnSetADCChannel2
        '
        Me.BtnSetADCChannel2.Location = New System.Drawing.Point(355, 260)
        Me.BtnSetADCChannel2.Name = "BtnSetADCChannel2"
        Me.BtnSetADCChannel2.Size = New System.Drawing.Size(225, 20)
        Me.BtnSetADCChannel2.TabIndex = 85
        Me.BtnSetADCChannel2.Text = "Изменить"
        Me.BtnSetADCChannel2.UseVisualStyleBackColor = True
        '
        'BtnReadADCChannel1
        '
        Me.BtnReadADCChannel1.Location = New System.Drawing.Point(229, 16)
        Me.BtnReadADCChannel1.Name = "BtnReadADCChannel1"
        Me.BtnReadADCChannel1.Size = New System.Drawing.Size(225, 33)
        Me.BtnReadADCChannel1.TabIndex = 81
        Me.BtnReadADCChannel1.Text = "Обновить"
        Me.BtnReadADCChannel1.UseVisualStyleBackColor = True
        '
        'BtnLoadDefaults
        '
        Me.BtnLoadDefaults.Location = New System.Drawing.Point(491, 162)
        Me.BtnLoadDefaults.Name = "BtnLoadDefaults"
        Me.BtnLoadDefaults.Size = New System.Drawing.Size(211, 31)
        Me.BtnLoadDefaults.TabIndex = 48
        Me.BtnLoadDefaults.Text = "Чтение"
        Me.BtnLoadDefaults.UseVisualStyleBackColor = True
        '
        'BtnSetADCChannel1
        '
        Me.BtnSetADCChannel1.Location = New System.Drawing.Point(1244, 9)
        Me.BtnSetADCChannel1.Name = "BtnSetADCChannel1"
        Me.BtnSetADCChannel1.Size = New System.Drawing.Size(75, 31)
        Me.BtnSetADCChannel1.TabIndex = 105
        Me.BtnSetADCChannel1.Text = "Изменить"
        Me.BtnSetADCChannel1.UseVisualStyleBackColor = True
        '
        'ComboAutoCorrectionType
        '
        Me.ComboAutoCorrectionType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboAutoCorrectionType.FormattingEnabled = True
        Me.ComboAutoCorrectionType.Items.AddRange(New Object() {"Меркурий 210", "Меркурий 238", "Меркурий 231,233,236", "Меркурий 203", "Меркурий 200.04"})
        Me.ComboAutoCorrectionType.Location = New System.Drawing.Point(1518, 212)
        Me.ComboAutoCorrectionType.Name = "ComboAutoCorrectionType"
        Me.ComboAutoCorrectionType.Size = New System.Drawing.Size(231, 21)
        Me.ComboAutoCorrectionType.TabIndex = 126
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(1382, 215)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(130, 13)
        Me.Label13.TabIndex = 125
        Me.Label13.Text = "Моделей счетчиков:"
        '
        'BtnApplyAutoCorrectionChannel
        '
        Me.BtnApplyAutoCorrectionChannel.Location = New System.Drawing.Point(1579, 260)
        Me.BtnApplyAutoCorrectionChannel.Name = "BtnApplyAutoCorrectionChannel"
        Me.BtnApplyAutoCorrectionChannel.Size = New System.Drawing.Size(120, 31)
        Me.BtnApplyAutoCorrectionChannel.TabIndex = 124
        Me.BtnApplyAutoCorrectionChannel.Text = "Изменить"
        Me.BtnApplyAutoCorrectionChannel.UseVisualStyleBackColor = True
        '
        'TxtADCChannel2
        '
        Me.TxtADCChannel2.Location = New System.Drawing.Point(1518, 262)
        Me.TxtADCChannel2.MaxLength = 7
        Me.TxtADCChannel2.Name = "TxtADCChannel2"
        Me.TxtADCChannel2.Size = New System.Drawing.Size(54, 24)
        Me.TxtADCChannel2.TabIndex = 123
        Me.TxtADCChannel2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(1384, 265)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(101, 13)
        Me.Label10.TabIndex = 122
        Me.Label10.Text = "Пароль 3 уровня"
        '
        'TxtADCChannel1
        '
        Me.TxtADCChannel1.Location = New System.Drawing.Point(1518, 238)
        Me.TxtADCChannel1.MaxLength = 7
        Me.TxtADCChannel1.Name = "TxtADCChannel1"
        Me.TxtADCChannel1.Size = New System.Drawing.Size(54, 24)
        Me.TxtADCChannel1.TabIndex = 121
        Me.TxtADCChannel1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(1384, 244)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(101, 13)
        Me.Label7.TabIndex = 120
        Me.Label7.Text = "Пароль 2 уровня"
        '
        'BtnHideAdvancedSettings
        '
        Me.BtnHideAdvancedSettings.Image = CType(resources.GetObject("BtnHideAdvancedSettings.Image"), System.Drawing.Image)
        Me.BtnHideAdvancedSettings.Location = New System.Drawing.Point(1800, 3)
        Me.BtnHideAdvancedSettings.Name = "BtnHideAdvancedSettings"
        Me.BtnHideAdvancedSettings.Size = New System.Drawing.Size(181, 31)
        Me.BtnHideAdvancedSettings.TabIndex = 118
        Me.BtnHideAdvancedSettings.Text = "Нет связи со счетчиком"
        Me.BtnHideAdvancedSettings.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnHideAdvancedSettings.UseVisualStyleBackColor = True
        '
        'RTBStatus
        '
        Me.RTBStatus.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RTBStatus.Location = New System.Drawing.Point(1518, 376)
        Me.RTBStatus.Name = "RTBStatus"
        Me.RTBStatus.ReadOnly = True
        Me.RTBStatus.Size = New System.Drawing.Size(432, 30)
        Me.RTBStatus.TabIndex = 113
        Me.RTBStatus.Text = ""
        '
        'BtnRTCDisable
        '
        Me.BtnRTCDisable.Location = New System.Drawing.Point(1865, 373)
        Me.BtnRTCDisable.Name = "BtnRTCDisable"
        Me.BtnRTCDisable.Size = New System.Drawing.Size(116, 31)
        Me.BtnRTCDisable.TabIndex = 114
        Me.BtnRTCDisable.Text = "Очистить"
        Me.BtnRTCDisable.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(1518, 355)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(100, 13)
        Me.Label12.TabIndex = 112
        Me.Label12.Text = "Отправленные данные"
        '
        'BtnRTCEnable
        '
        Me.BtnRTCEnable.Location = New System.Drawing.Point(1798, 311)
        Me.BtnRTCEnable.Name = "BtnRTCEnable"
        Me.BtnRTCEnable.Size = New System.Drawing.Size(183, 31)
        Me.BtnRTCEnable.TabIndex = 111
        Me.BtnRTCEnable.Text = "Print"
        Me.BtnRTCEnable.UseVisualStyleBackColor = True
        '
        'BtnClose
        '
        Me.BtnClose.Image = CType(resources.GetObject("BtnClose.Image"), System.Drawing.Image)
        Me.BtnClose.Location = New System.Drawing.Point(1928, 266)
        Me.BtnClose.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(56, 42)
        Me.BtnClose.TabIndex = 132
        Me.BtnClose.Text = "R"
        Me.BtnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'BtnClearStatus
        '
        Me.BtnClearStatus.Image = CType(resources.GetObject("BtnClearStatus.Image"), System.Drawing.Image)
        Me.BtnClearStatus.Location = New System.Drawing.Point(1960, 266)
        Me.BtnClearStatus.Name = "BtnClearStatus"
        Me.BtnClearStatus.Size = New System.Drawing.Size(58, 42)
        Me.BtnClearStatus.TabIndex = 133
        Me.BtnClearStatus.Text = "RW"
        Me.BtnClearStatus.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnClearStatus.UseVisualStyleBackColor = True
        '
        'BtnConnect
        '
        Me.BtnConnect.Image = CType(resources.GetObject("BtnConnect.Image"), System.Drawing.Image)
        Me.BtnConnect.Location = New System.Drawing.Point(1988, 264)
        Me.BtnConnect.Name = "BtnConnect"
        Me.BtnConnect.Size = New System.Drawing.Size(56, 46)
        Me.BtnConnect.TabIndex = 134
        Me.BtnConnect.Text = "Connect"
        Me.BtnConnect.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnConnect.UseVisualStyleBackColor = True
        '
        'BaseTimer
        '
        Me.BaseTimer.Interval = 1000
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(2036, 715)
        Me.Controls.Add(Me.GroupAdvancedSettings)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.GroupDeviceInfo)
        Me.Controls.Add(Me.TxtDeviceTitle)
        Me.Controls.Add(Me.BtnClearStatus)
        Me.Controls.Add(Me.ComboBaudRate)
        Me.Controls.Add(Me.BtnConnect)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ComboSerialPorts)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "FrmMain"
        Me.Text = "Конфигуратор счетчиков"
        Me.GroupDeviceInfo.ResumeLayout(False)
        Me.GroupDeviceInfo.PerformLayout()
        CType(Me.GridMeasuredData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupAdvancedSettings.ResumeLayout(False)
        Me.GroupAdvancedSettings.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
