<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSettings
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents cmbCountry1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCountry2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents grbUpdate As System.Windows.Forms.GroupBox
    Friend WithEvents rad5mins As System.Windows.Forms.RadioButton
    Friend WithEvents rad30mins As System.Windows.Forms.RadioButton
    Friend WithEvents lblCountry1 As System.Windows.Forms.Label
    Friend WithEvents lblCountry2 As System.Windows.Forms.Label
    Friend WithEvents rad1hour As System.Windows.Forms.RadioButton
    Friend WithEvents rad10mins As System.Windows.Forms.RadioButton
    Friend WithEvents rad5hours As System.Windows.Forms.RadioButton
    Friend WithEvents radNever As System.Windows.Forms.RadioButton
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkShowInTitle As System.Windows.Forms.CheckBox
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents Label2 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmbCountry1 = New System.Windows.Forms.ComboBox
        Me.cmbCountry2 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.grbUpdate = New System.Windows.Forms.GroupBox
        Me.radNever = New System.Windows.Forms.RadioButton
        Me.rad5hours = New System.Windows.Forms.RadioButton
        Me.rad1hour = New System.Windows.Forms.RadioButton
        Me.rad10mins = New System.Windows.Forms.RadioButton
        Me.rad30mins = New System.Windows.Forms.RadioButton
        Me.rad5mins = New System.Windows.Forms.RadioButton
        Me.lblCountry1 = New System.Windows.Forms.Label
        Me.lblCountry2 = New System.Windows.Forms.Label
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.chkShowInTitle = New System.Windows.Forms.CheckBox
        Me.TrackBar1 = New System.Windows.Forms.TrackBar
        Me.grbUpdate.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbCountry1
        '
        Me.cmbCountry1.Items.AddRange(New Object() {"Afghanistan", "Albania", "Algeria", "Andorra", "Angola", "Argentina", "Aruba", "Australia", "Bahrain", "Bangladesh", "Barbados", "Belize", "Bermuda", "Bhutan", "Bolivian", "Botswana", "Brazil", "Brunei", "Burundi", "Cambodia", "Canada", "Cape verde", "Cayman islands", "Chile", "China", "Colombia", "Comoros", "Costa rica", "Croatia", "Cuba", "Cyprus", "Czech republic", "Denmark", "Dijibouti", "Dominican republic", "East caribbean", "Ecuador", "Egypt", "El salvador", "England", "Estonia", "Ethiopia", "Euro", "Falkland islands", "Fiji", "Gambia", "Ghana", "Gibraltar", "Great britain", "Greece", "Guatemala", "Guinea", "Guyana", "Haiti", "Honduras", "Hungary", "Iceland", "India", "Indonesia", "Iraq", "Israel", "Jamaica", "Japan", "Jordan", "Kazakhstan", "Kenya", "Korea", "Kuwait", "Laos", "Latvia", "Lebanon", "Lesotho", "Liberia", "Libya", "Lithuania", "Macau", "Macedonia", "Malaga", "Malawi kwacha", "Malaysia", "Maldives", "Malta", "Mauritania", "Mauritius", "Mexico", "Moldova", "Mongolia", "Morocco", "Mozambique", "Myanmar", "Namibia", "Nepal", "New Zealand", "Nicaragua", "Nigeria", "North korea", "Norway", "Oman", "ong kong", "Pakistan", "Panama", "Papua new guinea", "Paraguay", "Peru", "Philippines", "Poland", "Qatar", "Romania", "Russia", "Samoa", "Sao tome", "Saudi arabia", "Serra leone", "Seychelles", "Singapore", "Slovakia", "Slovenia", "Solomon islands", "Somalia", "South africa", "Sri lanka", "St helena", "Sudan", "Suriname", "Swaziland", "Sweden", "Switzerland", "Syria", "Taiwan", "Tanzania", "Thailand", "Tonga", "Trinidad", "Tunisia", "Turkey", "Uae", "Uganda", "Ukraine", "United arib emirates", "United kingdom", "USA", "Uzbekistan", "Vanuatu", "Venezuela", "Vietnam", "Yemen", "Yugoslavua", "Zambia", "Zimbabwe"})
        Me.cmbCountry1.Location = New System.Drawing.Point(8, 64)
        Me.cmbCountry1.MaxDropDownItems = 20
        Me.cmbCountry1.Name = "cmbCountry1"
        Me.cmbCountry1.Sorted = True
        Me.cmbCountry1.TabIndex = 0
        '
        'cmbCountry2
        '
        Me.cmbCountry2.Items.AddRange(New Object() {"Afghanistan", "Albania", "Algeria", "Andorra", "Angola", "Argentina", "Aruba", "Australia", "Bahrain", "Bangladesh", "Barbados", "Belize", "Bermuda", "Bhutan", "Bolivian", "Botswana", "Brazil", "Brunei", "Burundi", "Cambodia", "Canada", "Cape verde", "Cayman islands", "Chile", "China", "Colombia", "Comoros", "Costa rica", "Croatia", "Cuba", "Cyprus", "Czech republic", "Denmark", "Dijibouti", "Dominican republic", "East caribbean", "Ecuador", "Egypt", "El salvador", "England", "Estonia", "Ethiopia", "Euro", "Falkland islands", "Fiji", "Gambia", "Ghana", "Gibraltar", "Great britain", "Greece", "Guatemala", "Guinea", "Guyana", "Haiti", "Honduras", "ong kong", "Hungary", "Iceland", "India", "Indonesia", "Iraq", "Israel", "Jamaica", "Japan", "Jordan", "Kazakhstan", "Kenya", "Korea", "Kuwait", "Laos", "Latvia", "Lebanon", "Lesotho", "Liberia", "Libya", "Lithuania", "Macau", "Macedonia", "Malaga", "Malawi kwacha", "Malaysia", "Maldives", "Malta", "Mauritania", "Mauritius", "Mexico", "Moldova", "Mongolia", "Morocco", "Mozambique", "Myanmar", "Namibia", "Nepal", "New Zealand", "Nicaragua", "Nigeria", "North korea", "Norway", "Oman", "Pakistan", "Panama", "Papua new guinea", "Paraguay", "Peru", "Philippines", "Poland", "Qatar", "Romania", "Russia", "Samoa", "Sao tome", "Saudi arabia", "Seychelles", "Serra leone", "Singapore", "Slovakia", "Slovenia", "Solomon islands", "Somalia", "South africa", "Sri lanka", "St helena", "Sudan", "Suriname", "Swaziland", "Sweden", "Switzerland", "Syria", "Taiwan", "Tanzania", "Thailand", "Tonga", "Trinidad", "Tunisia", "Turkey", "Uae", "Uganda", "Ukraine", "United arib emirates", "United kingdom", "USA", "Uzbekistan", "Vanuatu", "Venezuela", "Vietnam", "Yemen", "Yugoslavua", "Zambia", "Zimbabwe"})
        Me.cmbCountry2.Location = New System.Drawing.Point(144, 64)
        Me.cmbCountry2.MaxDropDownItems = 20
        Me.cmbCountry2.Name = "cmbCountry2"
        Me.cmbCountry2.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(264, 24)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Settings for Exhange Mate"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grbUpdate
        '
        Me.grbUpdate.Controls.Add(Me.radNever)
        Me.grbUpdate.Controls.Add(Me.rad5hours)
        Me.grbUpdate.Controls.Add(Me.rad1hour)
        Me.grbUpdate.Controls.Add(Me.rad10mins)
        Me.grbUpdate.Controls.Add(Me.rad30mins)
        Me.grbUpdate.Controls.Add(Me.rad5mins)
        Me.grbUpdate.Location = New System.Drawing.Point(8, 96)
        Me.grbUpdate.Name = "grbUpdate"
        Me.grbUpdate.Size = New System.Drawing.Size(256, 96)
        Me.grbUpdate.TabIndex = 3
        Me.grbUpdate.TabStop = False
        Me.grbUpdate.Text = "Update every:"
        '
        'radNever
        '
        Me.radNever.Location = New System.Drawing.Point(136, 64)
        Me.radNever.Name = "radNever"
        Me.radNever.TabIndex = 5
        Me.radNever.Text = "Never"
        '
        'rad5hours
        '
        Me.rad5hours.Location = New System.Drawing.Point(8, 64)
        Me.rad5hours.Name = "rad5hours"
        Me.rad5hours.TabIndex = 4
        Me.rad5hours.Text = "5 hours"
        '
        'rad1hour
        '
        Me.rad1hour.Location = New System.Drawing.Point(136, 40)
        Me.rad1hour.Name = "rad1hour"
        Me.rad1hour.TabIndex = 3
        Me.rad1hour.Text = "1 hour"
        '
        'rad10mins
        '
        Me.rad10mins.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rad10mins.Location = New System.Drawing.Point(136, 16)
        Me.rad10mins.Name = "rad10mins"
        Me.rad10mins.TabIndex = 2
        Me.rad10mins.Text = "10 mins"
        '
        'rad30mins
        '
        Me.rad30mins.Location = New System.Drawing.Point(8, 40)
        Me.rad30mins.Name = "rad30mins"
        Me.rad30mins.TabIndex = 1
        Me.rad30mins.Text = "30 mins"
        '
        'rad5mins
        '
        Me.rad5mins.Location = New System.Drawing.Point(8, 16)
        Me.rad5mins.Name = "rad5mins"
        Me.rad5mins.TabIndex = 0
        Me.rad5mins.Text = "5 mins"
        '
        'lblCountry1
        '
        Me.lblCountry1.Location = New System.Drawing.Point(8, 48)
        Me.lblCountry1.Name = "lblCountry1"
        Me.lblCountry1.Size = New System.Drawing.Size(100, 16)
        Me.lblCountry1.TabIndex = 4
        Me.lblCountry1.Text = "Country 1:"
        '
        'lblCountry2
        '
        Me.lblCountry2.Location = New System.Drawing.Point(144, 48)
        Me.lblCountry2.Name = "lblCountry2"
        Me.lblCountry2.Size = New System.Drawing.Size(100, 16)
        Me.lblCountry2.TabIndex = 5
        Me.lblCountry2.Text = "Country 2:"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(48, 312)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.TabIndex = 6
        Me.btnSave.Text = "Save"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(152, 312)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "Cancel"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.chkShowInTitle)
        Me.GroupBox1.Controls.Add(Me.TrackBar1)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 200)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(256, 104)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Other Settings"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(64, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 16)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Opacity of application"
        '
        'chkShowInTitle
        '
        Me.chkShowInTitle.Location = New System.Drawing.Point(8, 24)
        Me.chkShowInTitle.Name = "chkShowInTitle"
        Me.chkShowInTitle.Size = New System.Drawing.Size(237, 15)
        Me.chkShowInTitle.TabIndex = 0
        Me.chkShowInTitle.Text = "Show Exhange Rate in Title Bar"
        '
        'TrackBar1
        '
        Me.TrackBar1.Location = New System.Drawing.Point(8, 48)
        Me.TrackBar1.Maximum = 100
        Me.TrackBar1.Minimum = 10
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(240, 45)
        Me.TrackBar1.SmallChange = 5
        Me.TrackBar1.TabIndex = 9
        Me.TrackBar1.TickFrequency = 5
        Me.TrackBar1.Value = 100
        '
        'frmSettings
        '
        Me.AcceptButton = Me.btnSave
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(274, 342)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.lblCountry2)
        Me.Controls.Add(Me.lblCountry1)
        Me.Controls.Add(Me.grbUpdate)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbCountry2)
        Me.Controls.Add(Me.cmbCountry1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSettings"
        Me.Text = "Exchange Mate Settings"
        Me.grbUpdate.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
