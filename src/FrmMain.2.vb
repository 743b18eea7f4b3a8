Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.FirstComboBox = New System.Windows.Forms.ComboBox()
        Me.SecondComboBox = New System.Windows.Forms.ComboBox()
        Me.FirstLabel = New System.Windows.Forms.Label()
        Me.SecondLabel = New System.Windows.Forms.Label()
        Me.FirstInputTextBox = New System.Windows.Forms.TextBox()
        Me.ThirdActionButton = New System.Windows.Forms.Button()
        Me.SecondTextBox = New System.Windows.Forms.TextBox()
        Me.FourthActionButton = New System.Windows.Forms.Button()
        Me.ThirdLabel = New System.Windows.Forms.Label()
        Me.ThirdTextBox = New System.Windows.Forms.TextBox()
        Me.FifthActionButton = New System.Windows.Forms.Button()
        Me.FourthTextBox = New System.Windows.Forms.TextBox()
        Me.SixthActionButton = New System.Windows.Forms.Button()
        Me.FifthTextBox = New System.Windows.Forms.TextBox()
        Me.SeventhActionButton = New System.Windows.Forms.Button()
        Me.FourthLabel = New System.Windows.Forms.Label()
        Me.FifthLabel = New System.Windows.Forms.Label()
        Me.SixthLabel = New System.Windows.Forms.Label()
        Me.SeventhLabel = New System.Windows.Forms.Label()
        Me.ThirdComboBox = New System.Windows.Forms.ComboBox()
        Me.EighthLabel = New System.Windows.Forms.Label()
        Me.EighthActionButton = New System.Windows.Forms.Button()
        Me.NinthActionButton = New System.Windows.Forms.Button()
        Me.TenthActionButton = New System.Windows.Forms.Button()
        Me.FirstGroupBox = New System.Windows.Forms.GroupBox()
        Me.TwentyFirstActionButton = New System.Windows.Forms.Button()
        Me.RefreshButton = New System.Windows.Forms.Button()
        Me.TwentySecondActionButton = New System.Windows.Forms.Button()
        Me.HelpButton = New System.Windows.Forms.Button()
        Me.ResetButton = New System.Windows.Forms.Button()
        Me.ResultsGrid = New System.Windows.Forms.DataGridView()
        Me.SaveButton = New System.Windows.Forms.Button()
        Me.OpenButton = New System.Windows.Forms.Button()
        Me.SixteenthActionButton = New System.Windows.Forms.Button()
        Me.DelayBox = New System.Windows.Forms.TextBox()
        Me.SeventeenthActionButton = New System.Windows.Forms.Button()
        Me.TenthLabel = New System.Windows.Forms.Label()
        Me.OffsetBox = New System.Windows.Forms.TextBox()
        Me.EighteenthActionButton = New System.Windows.Forms.Button()
        Me.FourteenthLabel = New System.Windows.Forms.Label()
        Me.SeventhTextBox = New System.Windows.Forms.TextBox()
        Me.NineteenthActionButton = New System.Windows.Forms.Button()
        Me.EleventhLabel = New System.Windows.Forms.Label()
        Me.OptionsGroup = New System.Windows.Forms.GroupBox()
        Me.ModeCombo = New System.Windows.Forms.ComboBox()
        Me.TestButton = New System.Windows.Forms.Button()
        Me.BrowseButton = New System.Windows.Forms.Button()
        Me.BoardIdTextBox = New System.Windows.Forms.TextBox()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.StopButton = New System.Windows.Forms.Button()
        Me.BaudRateBox = New System.Windows.Forms.ComboBox()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.ScanButton = New System.Windows.Forms.Button()
        Me.ConnectButton = New System.Windows.Forms.Button()
        Me.DisconnectButton = New System.Windows.Forms.Button()
        Me.SendButton = New System.Windows.Forms.Button()
        Me.FifteenthActionButton = New System.Windows.Forms.Button()
        Me.ClearButton = New System.Windows.Forms.Button()
        Me.PortComboBox = New System.Windows.Forms.ComboBox()
        Me.FifteenthLabel = New System.Windows.Forms.Label()
        Me.TwentiethActionButton = New System.Windows.Forms.Button()
        Me.EighthTextBox = New System.Windows.Forms.TextBox()
        Me.TwelfthLabel = New System.Windows.Forms.Label()
        Me.FrequencyBox = New System.Windows.Forms.TextBox()
        Me.ThirteenthLabel = New System.Windows.Forms.Label()
        Me.FourteenthActionButton = New System.Windows.Forms.Button()
        Me.LogBox = New System.Windows.Forms.RichTextBox()
        Me.TwelfthActionButton = New System.Windows.Forms.Button()
        Me.NinthLabel = New System.Windows.Forms.Label()
        Me.EleventhActionButton = New System.Windows.Forms.Button()
        Me.FirstActionButton = New System.Windows.Forms.Button()
        Me.ThirteenthActionButton = New System.Windows.Forms.Button()
        Me.SecondActionButton = New System.Windows.Forms.Button()
        Me.PollTimer = New System.Windows.Forms.Timer(Me._components)
        Me.FirstGroupBox.SuspendLayout()
        CType(Me.ResultsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'FirstComboBox
        '
        Me.FirstComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FirstComboBox.FormattingEnabled = True
        Me.FirstComboBox.Location = New System.Drawing.Point(101, 12)
        Me.FirstComboBox.Name = "FirstComboBox"
        Me.FirstComboBox.Size = New System.Drawing.Size(60, 21)
        Me.FirstComboBox.TabIndex = 0
        '
        'SecondComboBox
        '
        Me.SecondComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SecondComboBox.FormattingEnabled = True
        Me.SecondComboBox.Location = New System.Drawing.Point(174, 12)
        Me.SecondComboBox.Name = "SecondComboBox"
        Me.SecondComboBox.Size = New System.Drawing.Size(74, 21)
        Me.SecondComboBox.TabIndex = 1
        '
        'FirstLabel
        '
        Me.FirstLabel.AutoSize = True
        Me.FirstLabel.Location = New System.Drawing.Point(0, 15)
        Me.FirstLabel.Name = "FirstLabel"
        Me.FirstLabel.Size = New System.Drawing.Size(95, 13)
        Me.FirstLabel.TabIndex = 2
        Me.FirstLabel.Text = "Скорость (порта)"
        '
        'SecondLabel
        '
        Me.SecondLabel.AutoSize = True
        Me.SecondLabel.Location = New System.Drawing.Point(254, 15)
        Me.SecondLabel.Name = "SecondLabel"
        Me.SecondLabel.Size = New System.Drawing.Size(97, 13)
        Me.SecondLabel.TabIndex = 3
        Me.SecondLabel.Text = "Скорость (модема)"
        '
        'FirstInputTextBox
        '
        Me.FirstInputTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.FirstInputTextBox.Location = New System.Drawing.Point(168, 308)
        Me.FirstInputTextBox.Name = "FirstInputTextBox"
        Me.FirstInputTextBox.ReadOnly = True
        Me.FirstInputTextBox.Size = New System.Drawing.Size(86, 24)
        Me.FirstInputTextBox.TabIndex = 24
        '
        'ThirdActionButton
        '
        Me.ThirdActionButton.Location = New System.Drawing.Point(4, 3)
        Me.ThirdActionButton.Name = "ThirdActionButton"
        Me.ThirdActionButton.Size = New System.Drawing.Size(120, 31)
        Me.ThirdActionButton.TabIndex = 27
        Me.ThirdActionButton.Text = "Изменить"
        Me.ThirdActionButton.UseVisualStyleBackColor = True
        '
        'SecondTextBox
        '
        Me.SecondTextBox.Location = New System.Drawing.Point(168, 356)
        Me.SecondTextBox.MaxLength = 64
        Me.SecondTextBox.Name = "SecondTextBox"
        Me.SecondTextBox.Size = New System.Drawing.Size(200, 24)
        Me.SecondTextBox.TabIndex = 44
        Me.SecondTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FourthActionButton
        '
        Me.FourthActionButton.Location = New System.Drawing.Point(373, 356)
        Me.FourthActionButton.Name = "FourthActionButton"
        Me.FourthActionButton.Size = New System.Drawing.Size(120, 24)
        Me.FourthActionButton.TabIndex = 45
        Me.FourthActionButton.Text = "Изменить"
        Me.FourthActionButton.UseVisualStyleBackColor = True
        '
        'ThirdLabel
        '
        Me.ThirdLabel.AutoSize = True
        Me.ThirdLabel.Location = New System.Drawing.Point(10, 204)
        Me.ThirdLabel.Name = "ThirdLabel"
        Me.ThirdLabel.Size = New System.Drawing.Size(141, 13)
        Me.ThirdLabel.TabIndex = 46
        Me.ThirdLabel.Text = "Серийный номер модема"
        '
        'ThirdTextBox
        '
        Me.ThirdTextBox.Location = New System.Drawing.Point(168, 332)
        Me.ThirdTextBox.MaxLength = 4
        Me.ThirdTextBox.Name = "ThirdTextBox"
        Me.ThirdTextBox.Size = New System.Drawing.Size(86, 24)
        Me.ThirdTextBox.TabIndex = 47
        '
        'FifthActionButton
        '
        Me.FifthActionButton.Location = New System.Drawing.Point(339, 332)
        Me.FifthActionButton.Name = "FifthActionButton"
        Me.FifthActionButton.Size = New System.Drawing.Size(120, 24)
        Me.FifthActionButton.TabIndex = 48
        Me.FifthActionButton.Text = "Изменить"
        Me.FifthActionButton.UseVisualStyleBackColor = True
        '
        'FourthTextBox
        '
        Me.FourthTextBox.Location = New System.Drawing.Point(168, 196)
        Me.FourthTextBox.MaxLength = 5
        Me.FourthTextBox.Name = "FourthTextBox"
        Me.FourthTextBox.Size = New System.Drawing.Size(86, 24)
        Me.FourthTextBox.TabIndex = 49
        Me.FourthTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SixthActionButton
        '
        Me.SixthActionButton.Location = New System.Drawing.Point(431, 3)
        Me.SixthActionButton.Name = "SixthActionButton"
        Me.SixthActionButton.Size = New System.Drawing.Size(62, 187)
        Me.SixthActionButton.TabIndex = 50
        Me.SixthActionButton.Text = "Изменить"
        Me.SixthActionButton.UseVisualStyleBackColor = True
        '
        'FifthTextBox
        '
        Me.FifthTextBox.Location = New System.Drawing.Point(624, 82)
        Me.FifthTextBox.MaxLength = 1
        Me.FifthTextBox.Name = "FifthTextBox"
        Me.FifthTextBox.Size = New System.Drawing.Size(86, 24)
        Me.FifthTextBox.TabIndex = 65
        Me.FifthTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SeventhActionButton
        '
        Me.SeventhActionButton.Location = New System.Drawing.Point(310, 117)
        Me.SeventhActionButton.Name = "SeventhActionButton"
        Me.SeventhActionButton.Size = New System.Drawing.Size(119, 31)
        Me.SeventhActionButton.TabIndex = 86
        Me.SeventhActionButton.Text = "Изменить"
        Me.SeventhActionButton.UseVisualStyleBackColor = True
        '
        'FourthLabel
        '
        Me.FourthLabel.AutoSize = True
        Me.FourthLabel.Location = New System.Drawing.Point(569, 480)
        Me.FourthLabel.Name = "FourthLabel"
        Me.FourthLabel.Size = New System.Drawing.Size(13, 13)
        Me.FourthLabel.TabIndex = 51
        Me.FourthLabel.Text = "0"
        '
        'FifthLabel
        '
        Me.FifthLabel.AutoSize = True
        Me.FifthLabel.Location = New System.Drawing.Point(569, 504)
        Me.FifthLabel.Name = "FifthLabel"
        Me.FifthLabel.Size = New System.Drawing.Size(13, 13)
        Me.FifthLabel.TabIndex = 52
        Me.FifthLabel.Text = "0"
        '
        'SixthLabel
        '
        Me.SixthLabel.AutoSize = True
        Me.SixthLabel.Location = New System.Drawing.Point(569, 535)
        Me.SixthLabel.Name = "SixthLabel"
        Me.SixthLabel.Size = New System.Drawing.Size(13, 13)
        Me.SixthLabel.TabIndex = 53
        Me.SixthLabel.Text = "0"
        '
        'SeventhLabel
        '
        Me.SeventhLabel.AutoSize = True
        Me.SeventhLabel.Location = New System.Drawing.Point(569, 559)
        Me.SeventhLabel.Name = "SeventhLabel"
        Me.SeventhLabel.Size = New System.Drawing.Size(13, 13)
        Me.SeventhLabel.TabIndex = 54
        Me.SeventhLabel.Text = "0"
        '
        'ThirdComboBox
        '
        Me.ThirdComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ThirdComboBox.FormattingEnabled = True
        Me.ThirdComboBox.Items.AddRange(New Object() {"Меркурий 230 ART", "Меркурий 231 ART-00", "Меркурий 233 ARM", "Меркурий 234 ARTM-00", "Меркурий 236 ART-00", "Меркурий 206"})
        Me.ThirdComboBox.Location = New System.Drawing.Point(365, 12)
        Me.ThirdComboBox.Name = "ThirdComboBox"
        Me.ThirdComboBox.Size = New System.Drawing.Size(74, 21)
        Me.ThirdComboBox.TabIndex = 56
        '
        'EighthLabel
        '
        Me.EighthLabel.AutoSize = True
        Me.EighthLabel.ForeColor = System.Drawing.Color.Blue
        Me.EighthLabel.Location = New System.Drawing.Point(568, 83)
        Me.EighthLabel.Name = "EighthLabel"
        Me.EighthLabel.Size = New System.Drawing.Size(49, 13)
        Me.EighthLabel.TabIndex = 1
        Me.EighthLabel.Text = " display "
        '
        'EighthActionButton
        '
        Me.EighthActionButton.Location = New System.Drawing.Point(4, 495)
        Me.EighthActionButton.Name = "EighthActionButton"
        Me.EighthActionButton.Size = New System.Drawing.Size(120, 33)
        Me.EighthActionButton.TabIndex = 61
        Me.EighthActionButton.Text = "Обновить"
        Me.EighthActionButton.UseVisualStyleBackColor = True
        '
        'NinthActionButton
        '
        Me.NinthActionButton.Location = New System.Drawing.Point(4, 91)
        Me.NinthActionButton.Name = "NinthActionButton"
        Me.NinthActionButton.Size = New System.Drawing.Size(120, 31)
        Me.NinthActionButton.TabIndex = 62
        Me.NinthActionButton.Text = "Обновить"
        Me.NinthActionButton.UseVisualStyleBackColor = True
        '
        'TenthActionButton
        '
        Me.TenthActionButton.Location = New System.Drawing.Point(259, 277)
        Me.TenthActionButton.Name = "TenthActionButton"
        Me.TenthActionButton.Size = New System.Drawing.Size(194, 28)
        Me.TenthActionButton.TabIndex = 64
        Me.TenthActionButton.Text = "Обновить"
        Me.TenthActionButton.UseVisualStyleBackColor = True
        '
        'FirstGroupBox
        '
        Me.FirstGroupBox.Controls.Add(Me.TwentyFirstActionButton)
        Me.FirstGroupBox.Controls.Add(Me.RefreshButton)
        Me.FirstGroupBox.Controls.Add(Me.TwentySecondActionButton)
        Me.FirstGroupBox.Controls.Add(Me.HelpButton)
        Me.FirstGroupBox.Controls.Add(Me.ResetButton)
        Me.FirstGroupBox.Controls.Add(Me.ResultsGrid)
        Me.FirstGroupBox.Controls.Add(Me.SaveButton)
        Me.FirstGroupBox.Controls.Add(Me.OpenButton)
        Me.FirstGroupBox.Controls.Add(Me.SixteenthActionButton)
        Me.FirstGroupBox.Controls.Add(Me.DelayBox)
        Me.FirstGroupBox.Controls.Add(Me.SeventeenthActionButton)
        Me.FirstGroupBox.Controls.Add(Me.TenthLabel)
        Me.FirstGroupBox.Controls.Add(Me.OffsetBox)
        Me.FirstGroupBox.Controls.Add(Me.EighteenthActionButton)
        Me.FirstGroupBox.Controls.Add(Me.FourteenthLabel)
        Me.FirstGroupBox.Controls.Add(Me.SeventhTextBox)
        Me.FirstGroupBox.Controls.Add(Me.NineteenthActionButton)
        Me.FirstGroupBox.Controls.Add(Me.EleventhLabel)
        Me.FirstGroupBox.Controls.Add(Me.TenthActionButton)
        Me.FirstGroupBox.Controls.Add(Me.SecondTextBox)
        Me.FirstGroupBox.Controls.Add(Me.ThirdActionButton)
        Me.FirstGroupBox.Controls.Add(Me.FifthLabel)
        Me.FirstGroupBox.Enabled = False
        Me.FirstGroupBox.Location = New System.Drawing.Point(37, 93)
        Me.FirstGroupBox.Name = "FirstGroupBox"
        Me.FirstGroupBox.Size = New System.Drawing.Size(1149, 83)
        Me.FirstGroupBox.TabIndex = 88
        Me.FirstGroupBox.TabStop = False
        Me.FirstGroupBox.Text = "Управление модемом"
        '
        'TwentyFirstActionButton
        '
        Me.TwentyFirstActionButton.Location = New System.Drawing.Point(737, -1)
        Me.TwentyFirstActionButton.Name = "TwentyFirstActionButton"
        Me.TwentyFirstActionButton.Size = New System.Drawing.Size(120, 31)
        Me.TwentyFirstActionButton.TabIndex = 103
        Me.TwentyFirstActionButton.Text = "Обновить"
        Me.TwentyFirstActionButton.UseVisualStyleBackColor = True
        '
        'RefreshButton
        '
        Me.RefreshButton.Location = New System.Drawing.Point(737, 51)
        Me.RefreshButton.Name = "RefreshButton"
        Me.RefreshButton.Size = New System.Drawing.Size(120, 31)
        Me.RefreshButton.TabIndex = 102
        Me.RefreshButton.Text = "Обновить"
        Me.RefreshButton.UseVisualStyleBackColor = True
        '
        'TwentySecondActionButton
        '
        Me.TwentySecondActionButton.Location = New System.Drawing.Point(588, 51)
        Me.TwentySecondActionButton.Name = "TwentySecondActionButton"
        Me.TwentySecondActionButton.Size = New System.Drawing.Size(120, 31)
        Me.TwentySecondActionButton.TabIndex = 100
        Me.TwentySecondActionButton.Text = "Изменить"
        Me.TwentySecondActionButton.UseVisualStyleBackColor = True
        '
        'HelpButton
        '
        Me.HelpButton.Location = New System.Drawing.Point(588, 16)
        Me.HelpButton.Name = "HelpButton"
        Me.HelpButton.Size = New System.Drawing.Size(120, 31)
        Me.HelpButton.TabIndex = 103
        Me.HelpButton.Text = "Изм. группу"
        Me.HelpButton.UseVisualStyleBackColor = True
        '
        'ResetButton
        '
        Me.ResetButton.Location = New System.Drawing.Point(1024, 16)
        Me.ResetButton.Name = "ResetButton"
        Me.ResetButton.Size = New System.Drawing.Size(120, 31)
        Me.ResetButton.TabIndex = 106
        Me.ResetButton.Text = "Очистить"
        Me.ResetButton.UseVisualStyleBackColor = True
        '
        'ResultsGrid
        '
        Me.ResultsGrid.AllowUserToAddRows = False
        Me.ResultsGrid.AllowUserToDeleteRows = False
        Me.ResultsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ResultsGrid.Location = New System.Drawing.Point(1466, 512)
        Me.ResultsGrid.Name = "ResultsGrid"
        Me.ResultsGrid.ReadOnly = True
        Me.ResultsGrid.Size = New System.Drawing.Size(432, 194)
        Me.ResultsGrid.TabIndex = 104
        '
        'SaveButton
        '
        Me.SaveButton.Location = New System.Drawing.Point(1024, 51)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Size = New System.Drawing.Size(120, 31)
        Me.SaveButton.TabIndex = 107
        Me.SaveButton.Text = "Сохранить файл"
        Me.SaveButton.UseVisualStyleBackColor = True
        Me.SaveButton.Visible = False
        '
        'OpenButton
        '
        Me.OpenButton.Location = New System.Drawing.Point(456, 63)
        Me.OpenButton.Name = "OpenButton"
        Me.OpenButton.Size = New System.Drawing.Size(120, 31)
        Me.OpenButton.TabIndex = 75
        Me.OpenButton.Text = "Чт. все группы"
        Me.OpenButton.UseVisualStyleBackColor = True
        '
        'SixteenthActionButton
        '
        Me.SixteenthActionButton.Location = New System.Drawing.Point(456, 16)
        Me.SixteenthActionButton.Name = "SixteenthActionButton"
        Me.SixteenthActionButton.Size = New System.Drawing.Size(120, 31)
        Me.SixteenthActionButton.TabIndex = 105
        Me.SixteenthActionButton.Text = "Обновить"
        Me.SixteenthActionButton.UseVisualStyleBackColor = True
        '
        'DelayBox
        '
        Me.DelayBox.Location = New System.Drawing.Point(219, 12)
        Me.DelayBox.MaxLength = 15
        Me.DelayBox.Name = "DelayBox"
        Me.DelayBox.Size = New System.Drawing.Size(87, 24)
        Me.DelayBox.TabIndex = 98
        Me.DelayBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SeventeenthActionButton
        '
        Me.SeventeenthActionButton.Location = New System.Drawing.Point(325, 43)
        Me.SeventeenthActionButton.Name = "SeventeenthActionButton"
        Me.SeventeenthActionButton.Size = New System.Drawing.Size(121, 31)
        Me.SeventeenthActionButton.TabIndex = 99
        Me.SeventeenthActionButton.Text = "Изменить"
        Me.SeventeenthActionButton.UseVisualStyleBackColor = True
        '
        'TenthLabel
        '
        Me.TenthLabel.AutoSize = True
        Me.TenthLabel.Location = New System.Drawing.Point(4, 17)
        Me.TenthLabel.Name = "TenthLabel"
        Me.TenthLabel.Size = New System.Drawing.Size(208, 13)
        Me.TenthLabel.TabIndex = 14
        Me.TenthLabel.Text = "Сетевой адрес Ethernet-модема N:"
        '
        'OffsetBox
        '
        Me.OffsetBox.Location = New System.Drawing.Point(219, 43)
        Me.OffsetBox.MaxLength = 12
        Me.OffsetBox.Name = "OffsetBox"
        Me.OffsetBox.Size = New System.Drawing.Size(87, 24)
        Me.OffsetBox.TabIndex = 96
        Me.OffsetBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'EighteenthActionButton
        '
        Me.EighteenthActionButton.Location = New System.Drawing.Point(311, 11)
        Me.EighteenthActionButton.Name = "EighteenthActionButton"
        Me.EighteenthActionButton.Size = New System.Drawing.Size(135, 31)
        Me.EighteenthActionButton.TabIndex = 97
        Me.EighteenthActionButton.Text = "Обновить"
        Me.EighteenthActionButton.UseVisualStyleBackColor = True
        '
        'FourteenthLabel
        '
        Me.FourteenthLabel.AutoSize = True
        Me.FourteenthLabel.Location = New System.Drawing.Point(132, 122)
        Me.FourteenthLabel.Name = "FourteenthLabel"
        Me.FourteenthLabel.Size = New System.Drawing.Size(178, 13)
        Me.FourteenthLabel.TabIndex = 16
        Me.FourteenthLabel.Text = "Аппаратная версия устройства N:"
        '
        'SeventhTextBox
        '
        Me.SeventhTextBox.Location = New System.Drawing.Point(624, 115)
        Me.SeventhTextBox.MaxLength = 1
        Me.SeventhTextBox.Name = "SeventhTextBox"
        Me.SeventhTextBox.Size = New System.Drawing.Size(86, 24)
        Me.SeventhTextBox.TabIndex = 70
        Me.SeventhTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NineteenthActionButton
        '
        Me.NineteenthActionButton.Location = New System.Drawing.Point(716, 115)
        Me.NineteenthActionButton.Name = "NineteenthActionButton"
        Me.NineteenthActionButton.Size = New System.Drawing.Size(120, 24)
        Me.NineteenthActionButton.TabIndex = 71
        Me.NineteenthActionButton.Text = "Изменить"
        Me.NineteenthActionButton.UseVisualStyleBackColor = True
        '
        'EleventhLabel
        '
        Me.EleventhLabel.AutoSize = True
        Me.EleventhLabel.Location = New System.Drawing.Point(567, 22)
        Me.EleventhLabel.Name = "EleventhLabel"
        Me.EleventhLabel.Size = New System.Drawing.Size(215, 13)
        Me.EleventhLabel.TabIndex = 85
        Me.EleventhLabel.Text = "Дата компиляции программного обеспечения"
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.ModeCombo)
        Me.OptionsGroup.Controls.Add(Me.TestButton)
        Me.OptionsGroup.Controls.Add(Me.BrowseButton)
        Me.OptionsGroup.Controls.Add(Me.BoardIdTextBox)
        Me.OptionsGroup.Controls.Add(Me.TitleLabel)
        Me.OptionsGroup.Controls.Add(Me.StopButton)
        Me.OptionsGroup.Controls.Add(Me.BaudRateBox)
        Me.OptionsGroup.Controls.Add(Me.StatusLabel)
        Me.OptionsGroup.Controls.Add(Me.ScanButton)
        Me.OptionsGroup.Controls.Add(Me.ConnectButton)
        Me.OptionsGroup.Controls.Add(Me.DisconnectButton)
        Me.OptionsGroup.Controls.Add(Me.SendButton)
        Me.OptionsGroup.Controls.Add(Me.FifteenthActionButton)
        Me.OptionsGroup.Controls.Add(Me.ClearButton)
        Me.OptionsGroup.Controls.Add(Me.PortComboBox)
        Me.OptionsGroup.Controls.Add(Me.FifteenthLabel)
        Me.OptionsGroup.Controls.Add(Me.TwentiethActionButton)
        Me.OptionsGroup.Controls.Add(Me.EighthTextBox)
        Me.OptionsGroup.Controls.Add(Me.TwelfthLabel)
        Me.OptionsGroup.Controls.Add(Me.FrequencyBox)
        Me.OptionsGroup.Controls.Add(Me.ThirteenthLabel)
        Me.OptionsGroup.Controls.Add(Me.FourteenthActionButton)
        Me.OptionsGroup.Controls.Add(Me.LogBox)
        Me.OptionsGroup.Controls.Add(Me.TwelfthActionButton)
        Me.OptionsGroup.Controls.Add(Me.NinthLabel)
        Me.OptionsGroup.Controls.Add(Me.ThirdTextBox)
        Me.OptionsGroup.Controls.Add(Me.NinthActionButton)
        Me.OptionsGroup.Controls.Add(Me.EleventhActionButton)
        Me.OptionsGroup.Controls.Add(Me.ThirdLabel)
        Me.OptionsGroup.Controls.Add(Me.FifthActionButton)
        Me.OptionsGroup.Controls.Add(Me.EighthActionButton)
        Me.OptionsGroup.Controls.Add(Me.FifthTextBox)
        Me.OptionsGroup.Controls.Add(Me.SixthActionButton)
        Me.OptionsGroup.Controls.Add(Me.FourthTextBox)
        Me.OptionsGroup.Controls.Add(Me.SeventhActionButton)
        Me.OptionsGroup.Controls.Add(Me.FourthLabel)
        Me.OptionsGroup.Controls.Add(Me.SeventhLabel)
        Me.OptionsGroup.Controls.Add(Me.FourthActionButton)
        Me.OptionsGroup.Controls.Add(Me.SixthLabel)
        Me.OptionsGroup.Controls.Add(Me.ThirdComboBox)
        Me.OptionsGroup.Enabled = False
        Me.OptionsGroup.Location = New System.Drawing.Point(15, 182)
        Me.OptionsGroup.Name = "OptionsGroup"
        Me.OptionsGroup.Size = New System.Drawing.Size(1178, 491)
        Me.OptionsGroup.TabIndex = 91
        Me.OptionsGroup.TabStop = False
        Me.OptionsGroup.Text = "Работа с сечтиком"
        Me.OptionsGroup.Visible = False
        '
        'ModeCombo
        '
        Me.ModeCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ModeCombo.FormattingEnabled = True
        Me.ModeCombo.Items.AddRange(New Object() {"1. 100000 точек для 1 счетчика", "2. 50000 точек для 2 счетчиков", "3. 33333 точек для 3 счетчиков", "4. 25000 точек для 4 счетчиков", "5. 20000 точек для 5 счетчиков"})
        Me.ModeCombo.Location = New System.Drawing.Point(1013, 85)
        Me.ModeCombo.Name = "ModeCombo"
        Me.ModeCombo.Size = New System.Drawing.Size(206, 21)
        Me.ModeCombo.TabIndex = 96
        '
        'TestButton
        '
        Me.TestButton.Location = New System.Drawing.Point(368, 245)
        Me.TestButton.Name = "TestButton"
        Me.TestButton.Size = New System.Drawing.Size(120, 31)
        Me.TestButton.TabIndex = 86
        Me.TestButton.Text = "Обновить"
        Me.TestButton.UseVisualStyleBackColor = True
        '
        'BrowseButton
        '
        Me.BrowseButton.Location = New System.Drawing.Point(107, 245)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(120, 24)
        Me.BrowseButton.TabIndex = 80
        Me.BrowseButton.Text = "Изменить"
        Me.BrowseButton.UseVisualStyleBackColor = True
        '
        'BoardIdTextBox
        '
        Me.BoardIdTextBox.Location = New System.Drawing.Point(124, 208)
        Me.BoardIdTextBox.MaxLength = 4
        Me.BoardIdTextBox.Name = "BoardIdTextBox"
        Me.BoardIdTextBox.Size = New System.Drawing.Size(75, 24)
        Me.BoardIdTextBox.TabIndex = 74
        Me.BoardIdTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Location = New System.Drawing.Point(1010, 507)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(228, 13)
        Me.TitleLabel.TabIndex = 36
        Me.TitleLabel.Text = "Изменить пароль на входном интерфейсе"
        '
        'StopButton
        '
        Me.StopButton.Location = New System.Drawing.Point(10, 356)
        Me.StopButton.Name = "StopButton"
        Me.StopButton.Size = New System.Drawing.Size(150, 31)
        Me.StopButton.TabIndex = 106
        Me.StopButton.Text = "Изменить"
        Me.StopButton.UseVisualStyleBackColor = True
        '
        'BaudRateBox
        '
        Me.BaudRateBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.BaudRateBox.FormattingEnabled = True
        Me.BaudRateBox.Items.AddRange(New Object() {"Суммарная", "A+. Прям. актив."})
        Me.BaudRateBox.Location = New System.Drawing.Point(1013, 348)
        Me.BaudRateBox.Name = "BaudRateBox"
        Me.BaudRateBox.Size = New System.Drawing.Size(119, 21)
        Me.BaudRateBox.TabIndex = 69
        '
        'StatusLabel
        '
        Me.StatusLabel.AutoSize = True
        Me.StatusLabel.Location = New System.Drawing.Point(1011, 332)
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(40, 13)
        Me.StatusLabel.TabIndex = 68
        Me.StatusLabel.Text = "Фаза"
        '
        'ScanButton
        '
        Me.ScanButton.Location = New System.Drawing.Point(707, 162)
        Me.ScanButton.Name = "ScanButton"
        Me.ScanButton.Size = New System.Drawing.Size(188, 56)
        Me.ScanButton.TabIndex = 105
        Me.ScanButton.Text = "Изменить"
        Me.ScanButton.UseVisualStyleBackColor = True
        '
        'ConnectButton
        '
        Me.ConnectButton.Location = New System.Drawing.Point(229, 344)
        Me.ConnectButton.Name = "ConnectButton"
        Me.ConnectButton.Size = New System.Drawing.Size(225, 20)
        Me.ConnectButton.TabIndex = 83
        Me.ConnectButton.Text = "Обновить"
        Me.ConnectButton.UseVisualStyleBackColor = True
        '
        'DisconnectButton
        '
        Me.DisconnectButton.Location = New System.Drawing.Point(355, 260)
        Me.DisconnectButton.Name = "DisconnectButton"
        Me.DisconnectButton.Size = New System.Drawing.Size(225, 20)
        Me.DisconnectButton.TabIndex = 85
        Me.DisconnectButton.Text = "Изменить"
        Me.DisconnectButton.UseVisualStyleBackColor = True
        '
        'SendButton
        '
        Me.SendButton.Location = New System.Drawing.Point(229, 16)
        Me.SendButton.Name = "SendButton"
        Me.SendButton.Size = New System.Drawing.Size(225, 33)
        Me.SendButton.TabIndex = 81
        Me.SendButton.Text = "Обновить"
        Me.SendButton.UseVisualStyleBackColor = True
        '
        'FifteenthActionButton
        '
        Me.FifteenthActionButton.Location = New System.Drawing.Point(491, 162)
        Me.FifteenthActionButton.Name = "FifteenthActionButton"
        Me.FifteenthActionButton.Size = New System.Drawing.Size(211, 31)
        Me.FifteenthActionButton.TabIndex = 48
        Me.FifteenthActionButton.Text = "Чтение"
        Me.FifteenthActionButton.UseVisualStyleBackColor = True
        '
        'ClearButton
        '
        Me.ClearButton.Location = New System.Drawing.Point(1244, 9)
        Me.ClearButton.Name = "ClearButton"
        Me.ClearButton.Size = New System.Drawing.Size(75, 31)
        Me.ClearButton.TabIndex = 105
        Me.ClearButton.Text = "Изменить"
        Me.ClearButton.UseVisualStyleBackColor = True
        '
        'PortComboBox
        '
        Me.PortComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PortComboBox.FormattingEnabled = True
        Me.PortComboBox.Items.AddRange(New Object() {"Меркурий 210", "Меркурий 238", "Меркурий 231,233,236", "Меркурий 203", "Меркурий 200.04"})
        Me.PortComboBox.Location = New System.Drawing.Point(1518, 212)
        Me.PortComboBox.Name = "PortComboBox"
        Me.PortComboBox.Size = New System.Drawing.Size(231, 21)
        Me.PortComboBox.TabIndex = 126
        '
        'FifteenthLabel
        '
        Me.FifteenthLabel.AutoSize = True
        Me.FifteenthLabel.Location = New System.Drawing.Point(1382, 215)
        Me.FifteenthLabel.Name = "FifteenthLabel"
        Me.FifteenthLabel.Size = New System.Drawing.Size(130, 13)
        Me.FifteenthLabel.TabIndex = 125
        Me.FifteenthLabel.Text = "Моделей счетчиков:"
        '
        'TwentiethActionButton
        '
        Me.TwentiethActionButton.Location = New System.Drawing.Point(1579, 260)
        Me.TwentiethActionButton.Name = "TwentiethActionButton"
        Me.TwentiethActionButton.Size = New System.Drawing.Size(120, 31)
        Me.TwentiethActionButton.TabIndex = 124
        Me.TwentiethActionButton.Text = "Изменить"
        Me.TwentiethActionButton.UseVisualStyleBackColor = True
        '
        'EighthTextBox
        '
        Me.EighthTextBox.Location = New System.Drawing.Point(1518, 262)
        Me.EighthTextBox.MaxLength = 7
        Me.EighthTextBox.Name = "EighthTextBox"
        Me.EighthTextBox.Size = New System.Drawing.Size(54, 24)
        Me.EighthTextBox.TabIndex = 123
        Me.EighthTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TwelfthLabel
        '
        Me.TwelfthLabel.AutoSize = True
        Me.TwelfthLabel.Location = New System.Drawing.Point(1384, 265)
        Me.TwelfthLabel.Name = "TwelfthLabel"
        Me.TwelfthLabel.Size = New System.Drawing.Size(101, 13)
        Me.TwelfthLabel.TabIndex = 122
        Me.TwelfthLabel.Text = "Пароль 3 уровня"
        '
        'FrequencyBox
        '
        Me.FrequencyBox.Location = New System.Drawing.Point(1518, 238)
        Me.FrequencyBox.MaxLength = 7
        Me.FrequencyBox.Name = "FrequencyBox"
        Me.FrequencyBox.Size = New System.Drawing.Size(54, 24)
        Me.FrequencyBox.TabIndex = 121
        Me.FrequencyBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ThirteenthLabel
        '
        Me.ThirteenthLabel.AutoSize = True
        Me.ThirteenthLabel.Location = New System.Drawing.Point(1384, 244)
        Me.ThirteenthLabel.Name = "ThirteenthLabel"
        Me.ThirteenthLabel.Size = New System.Drawing.Size(101, 13)
        Me.ThirteenthLabel.TabIndex = 120
        Me.ThirteenthLabel.Text = "Пароль 2 уровня"
        '
        'FourteenthActionButton
        '
        Me.FourteenthActionButton.Image = CType(resources.GetObject("FourteenthActionButton.Image"), System.Drawing.Image)
        Me.FourteenthActionButton.Location = New System.Drawing.Point(1800, 3)
        Me.FourteenthActionButton.Name = "FourteenthActionButton"
        Me.FourteenthActionButton.Size = New System.Drawing.Size(181, 31)
        Me.FourteenthActionButton.TabIndex = 118
        Me.FourteenthActionButton.Text = "Нет связи со счетчиком"
        Me.FourteenthActionButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.FourteenthActionButton.UseVisualStyleBackColor = True
        '
        'LogBox
        '
        Me.LogBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LogBox.Location = New System.Drawing.Point(1518, 376)
        Me.LogBox.Name = "LogBox"
        Me.LogBox.ReadOnly = True
        Me.LogBox.Size = New System.Drawing.Size(432, 30)
        Me.LogBox.TabIndex = 113
        Me.LogBox.Text = ""
        '
        'TwelfthActionButton
        '
        Me.TwelfthActionButton.Location = New System.Drawing.Point(1865, 373)
        Me.TwelfthActionButton.Name = "TwelfthActionButton"
        Me.TwelfthActionButton.Size = New System.Drawing.Size(116, 31)
        Me.TwelfthActionButton.TabIndex = 114
        Me.TwelfthActionButton.Text = "Очистить"
        Me.TwelfthActionButton.UseVisualStyleBackColor = True
        '
        'NinthLabel
        '
        Me.NinthLabel.AutoSize = True
        Me.NinthLabel.Location = New System.Drawing.Point(1518, 355)
        Me.NinthLabel.Name = "NinthLabel"
        Me.NinthLabel.Size = New System.Drawing.Size(100, 13)
        Me.NinthLabel.TabIndex = 112
        Me.NinthLabel.Text = "Отправленные данные"
        '
        'EleventhActionButton
        '
        Me.EleventhActionButton.Location = New System.Drawing.Point(1798, 311)
        Me.EleventhActionButton.Name = "EleventhActionButton"
        Me.EleventhActionButton.Size = New System.Drawing.Size(183, 31)
        Me.EleventhActionButton.TabIndex = 111
        Me.EleventhActionButton.Text = "Print"
        Me.EleventhActionButton.UseVisualStyleBackColor = True
        '
        'FirstActionButton
        '
        Me.FirstActionButton.Image = CType(resources.GetObject("FirstActionButton.Image"), System.Drawing.Image)
        Me.FirstActionButton.Location = New System.Drawing.Point(1928, 266)
        Me.FirstActionButton.Margin = New System.Windows.Forms.Padding(0)
        Me.FirstActionButton.Name = "FirstActionButton"
        Me.FirstActionButton.Size = New System.Drawing.Size(56, 42)
        Me.FirstActionButton.TabIndex = 132
        Me.FirstActionButton.Text = "R"
        Me.FirstActionButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.FirstActionButton.UseVisualStyleBackColor = True
        '
        'ThirteenthActionButton
        '
        Me.ThirteenthActionButton.Image = CType(resources.GetObject("ThirteenthActionButton.Image"), System.Drawing.Image)
        Me.ThirteenthActionButton.Location = New System.Drawing.Point(1960, 266)
        Me.ThirteenthActionButton.Name = "ThirteenthActionButton"
        Me.ThirteenthActionButton.Size = New System.Drawing.Size(58, 42)
        Me.ThirteenthActionButton.TabIndex = 133
        Me.ThirteenthActionButton.Text = "RW"
        Me.ThirteenthActionButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ThirteenthActionButton.UseVisualStyleBackColor = True
        '
        'SecondActionButton
        '
        Me.SecondActionButton.Image = CType(resources.GetObject("SecondActionButton.Image"), System.Drawing.Image)
        Me.SecondActionButton.Location = New System.Drawing.Point(1988, 264)
        Me.SecondActionButton.Name = "SecondActionButton"
        Me.SecondActionButton.Size = New System.Drawing.Size(56, 46)
        Me.SecondActionButton.TabIndex = 134
        Me.SecondActionButton.Text = "Connect"
        Me.SecondActionButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.SecondActionButton.UseVisualStyleBackColor = True
        '
        'PollTimer
        '
        Me.PollTimer.Interval = 1000
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(2036, 715)
        Me.Controls.Add(Me.OptionsGroup)
        Me.Controls.Add(Me.EighthLabel)
        Me.Controls.Add(Me.FirstActionButton)
        Me.Controls.Add(Me.FirstGroupBox)
        Me.Controls.Add(Me.FirstInputTextBox)
        Me.Controls.Add(Me.ThirteenthActionButton)
        Me.Controls.Add(Me.SecondComboBox)
        Me.Controls.Add(Me.SecondActionButton)
        Me.Controls.Add(Me.SecondLabel)
        Me.Controls.Add(Me.FirstLabel)
        Me.Controls.Add(Me.FirstComboBox)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "FrmMain"
        Me.Text = "Конфигуратор счетчиков"
        Me.FirstGroupBox.ResumeLayout(False)
        Me.FirstGroupBox.PerformLayout()
        CType(Me.ResultsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
