Partial Class FrmMain
  Inherits System.Windows.Forms.Form

  Friend WithEvents FirstActionButton As System.Windows.Forms.Button
  Friend WithEvents FirstComboBox As System.Windows.Forms.ComboBox
  Friend WithEvents SecondComboBox As System.Windows.Forms.ComboBox
  Friend WithEvents FirstLabel As System.Windows.Forms.Label
  Friend WithEvents SecondLabel As System.Windows.Forms.Label
  Friend WithEvents SecondActionButton As System.Windows.Forms.Button
  Friend WithEvents FirstInputTextBox As System.Windows.Forms.TextBox
  Friend WithEvents ThirdActionButton As System.Windows.Forms.Button
  Friend WithEvents SecondTextBox As System.Windows.Forms.TextBox
  Friend WithEvents FourthActionButton As System.Windows.Forms.Button
  Friend WithEvents ThirdLabel As System.Windows.Forms.Label
  Friend WithEvents ThirdTextBox As System.Windows.Forms.TextBox
  Friend WithEvents FifthActionButton As System.Windows.Forms.Button
  Friend WithEvents FourthTextBox As System.Windows.Forms.TextBox
  Friend WithEvents SixthActionButton As System.Windows.Forms.Button
  Friend WithEvents FifthTextBox As System.Windows.Forms.TextBox
  Friend WithEvents SeventhActionButton As System.Windows.Forms.Button
  Friend WithEvents FourthLabel As System.Windows.Forms.Label
  Friend WithEvents FifthLabel As System.Windows.Forms.Label
  Friend WithEvents SixthLabel As System.Windows.Forms.Label
  Friend WithEvents SeventhLabel As System.Windows.Forms.Label
  Friend WithEvents ThirdComboBox As System.Windows.Forms.ComboBox
  Friend WithEvents EighthLabel As System.Windows.Forms.Label
  Friend WithEvents EighthActionButton As System.Windows.Forms.Button
  Friend WithEvents NinthActionButton As System.Windows.Forms.Button
  Friend WithEvents TenthActionButton As System.Windows.Forms.Button
  Friend WithEvents FirstGroupBox As System.Windows.Forms.GroupBox
  Friend WithEvents NinthLabel As System.Windows.Forms.Label
  Friend WithEvents EleventhActionButton As System.Windows.Forms.Button
  Friend WithEvents TwelfthActionButton As System.Windows.Forms.Button
  Friend WithEvents OptionsGroup As System.Windows.Forms.GroupBox
  Friend WithEvents LogBox As System.Windows.Forms.RichTextBox
  Friend WithEvents ThirteenthActionButton As System.Windows.Forms.Button
  Friend WithEvents FourteenthActionButton As System.Windows.Forms.Button
  Friend WithEvents FifteenthActionButton As System.Windows.Forms.Button
  Friend WithEvents SixteenthActionButton As System.Windows.Forms.Button
  Friend WithEvents DelayBox As System.Windows.Forms.TextBox
  Friend WithEvents SeventeenthActionButton As System.Windows.Forms.Button
  Friend WithEvents TenthLabel As System.Windows.Forms.Label
  Friend WithEvents EighteenthActionButton As System.Windows.Forms.Button
  Friend WithEvents SeventhTextBox As System.Windows.Forms.TextBox
  Friend WithEvents NineteenthActionButton As System.Windows.Forms.Button
  Friend WithEvents EleventhLabel As System.Windows.Forms.Label
  Friend WithEvents EighthTextBox As System.Windows.Forms.TextBox
  Friend WithEvents TwelfthLabel As System.Windows.Forms.Label
  Friend WithEvents FrequencyBox As System.Windows.Forms.TextBox
  Friend WithEvents ThirteenthLabel As System.Windows.Forms.Label
  Friend WithEvents OffsetBox As System.Windows.Forms.TextBox
  Friend WithEvents FourteenthLabel As System.Windows.Forms.Label
  Friend WithEvents FifteenthLabel As System.Windows.Forms.Label
  Friend WithEvents TwentiethActionButton As System.Windows.Forms.Button
  Friend WithEvents TwentyFirstActionButton As System.Windows.Forms.Button
  Friend WithEvents TwentySecondActionButton As System.Windows.Forms.Button

End Class
