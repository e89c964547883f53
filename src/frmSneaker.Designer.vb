Option Strict Off
Option Explicit On

Partial Class frmSneaker
#Region "Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSneaker))
        Me.mnuSneaker = New System.Windows.Forms.MainMenu
        Me.mnuFile = New System.Windows.Forms.MenuItem
        Me.mnuExit = New System.Windows.Forms.MenuItem
        Me.mnuPreferences = New System.Windows.Forms.MenuItem
        Me.mnuDateAndTime = New System.Windows.Forms.MenuItem
        Me.mnuDTOn = New System.Windows.Forms.MenuItem
        Me.mnuDTOff = New System.Windows.Forms.MenuItem
        Me.mnuColors = New System.Windows.Forms.MenuItem
        Me.mnuColDefault = New System.Windows.Forms.MenuItem
        Me.mnuColCustom = New System.Windows.Forms.MenuItem
        Me.mnuColRandom = New System.Windows.Forms.MenuItem
        Me.mnuHelp = New System.Windows.Forms.MenuItem
        Me.mnuAbout = New System.Windows.Forms.MenuItem
        Me.cmbBrand = New System.Windows.Forms.ComboBox
        Me.grpStyle = New System.Windows.Forms.GroupBox
        Me.lstNumWalking = New System.Windows.Forms.NumericUpDown
        Me.lstNumRunning = New System.Windows.Forms.NumericUpDown
        Me.lstNumFitness = New System.Windows.Forms.NumericUpDown
        Me.lstNumBasketball = New System.Windows.Forms.NumericUpDown
        Me.lstNumCrosstrainers = New System.Windows.Forms.NumericUpDown
        Me.chkWalking = New System.Windows.Forms.CheckBox
        Me.chkRunning = New System.Windows.Forms.CheckBox
        Me.chkFitness = New System.Windows.Forms.CheckBox
        Me.chkBasketball = New System.Windows.Forms.CheckBox
        Me.chkCrossTrainers = New System.Windows.Forms.CheckBox
        Me.tmrSneaker = New System.Windows.Forms.Timer(Me.components)
        Me.cmbSize = New System.Windows.Forms.ComboBox
        Me.picBrand = New System.Windows.Forms.PictureBox
        Me.btnCalculate = New System.Windows.Forms.Button
        Me.btnResetForm = New System.Windows.Forms.Button
        Me.lblTotal = New System.Windows.Forms.Label
        Me.lblDateAndTime = New System.Windows.Forms.Label
        Me.dlgSneaker = New System.Windows.Forms.ColorDialog
        Me.grpStyle.SuspendLayout()
        CType(Me.lstNumWalking, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstNumRunning, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstNumFitness, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstNumBasketball, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstNumCrosstrainers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'mnuSneaker
        '
        Me.mnuSneaker.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile, Me.mnuPreferences, Me.mnuHelp})
        '
        'mnuFile
        '
        Me.mnuFile.Index = 0
        Me.mnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuExit})
        Me.mnuFile.Text = "&File"
        '
        'mnuExit
        '
        Me.mnuExit.Index = 0
        Me.mnuExit.Text = "E&xit"
        '
        'mnuPreferences
        '
        Me.mnuPreferences.Index = 1
        Me.mnuPreferences.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuDateAndTime, Me.mnuColors})
        Me.mnuPreferences.Text = "&Preferences"
        '
        'mnuDateAndTime
        '
        Me.mnuDateAndTime.Index = 0
        Me.mnuDateAndTime.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuDTOn, Me.mnuDTOff})
        Me.mnuDateAndTime.Text = "&Date and Time"
        '
        'mnuDTOn
        '
        Me.mnuDTOn.Index = 0
        Me.mnuDTOn.Text = "O&n"
        '
        'mnuDTOff
        '
        Me.mnuDTOff.Index = 1
        Me.mnuDTOff.Text = "&Off"
        '
        'mnuColors
        '
        Me.mnuColors.Index = 1
        Me.mnuColors.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuColDefault, Me.mnuColCustom, Me.mnuColRandom})
        Me.mnuColors.Text = "&Colors"
        '
        'mnuColDefault
        '
        Me.mnuColDefault.Index = 0
        Me.mnuColDefault.RadioCheck = True
        Me.mnuColDefault.Text = "&Default"
        '
        'mnuColCustom
        '
        Me.mnuColCustom.Index = 1
        Me.mnuColCustom.RadioCheck = True
        Me.mnuColCustom.Text = "C&ustom"
        '
        'mnuColRandom
        '
        Me.mnuColRandom.Index = 2
        Me.mnuColRandom.Text = "Random"
        '
        'mnuHelp
        '
        Me.mnuHelp.Index = 2
        Me.mnuHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAbout})
        Me.mnuHelp.Text = "&Help"
        '
        'mnuAbout
        '
        Me.mnuAbout.Index = 0
        Me.mnuAbout.Text = "&About Sneaker Quote (TM)"
        '
        'cmbBrand
        '
        Me.cmbBrand.Location = New System.Drawing.Point(184, 48)
        Me.cmbBrand.Name = "cmbBrand"
        Me.cmbBrand.Size = New System.Drawing.Size(121, 21)
        Me.cmbBrand.TabIndex = 1
        Me.cmbBrand.Text = "Select a Brand"
        '
        'grpStyle
        '
        Me.grpStyle.Controls.Add(Me.lstNumWalking)
        Me.grpStyle.Controls.Add(Me.lstNumRunning)
        Me.grpStyle.Controls.Add(Me.lstNumFitness)
        Me.grpStyle.Controls.Add(Me.lstNumBasketball)
        Me.grpStyle.Controls.Add(Me.lstNumCrosstrainers)
        Me.grpStyle.Controls.Add(Me.chkWalking)
        Me.grpStyle.Controls.Add(Me.chkRunning)
        Me.grpStyle.Controls.Add(Me.chkFitness)
        Me.grpStyle.Controls.Add(Me.chkBasketball)
        Me.grpStyle.Controls.Add(Me.chkCrossTrainers)
        Me.grpStyle.Location = New System.Drawing.Point(352, 40)
        Me.grpStyle.Name = "grpStyle"
        Me.grpStyle.Size = New System.Drawing.Size(200, 184)
        Me.grpStyle.TabIndex = 2
        Me.grpStyle.TabStop = False
        Me.grpStyle.Text = "Select Style and Quantity"
        '
        'lstNumWalking
        '
        Me.lstNumWalking.Enabled = False
        Me.lstNumWalking.Location = New System.Drawing.Point(128, 152)
        Me.lstNumWalking.Name = "lstNumWalking"
        Me.lstNumWalking.Size = New System.Drawing.Size(56, 20)
        Me.lstNumWalking.TabIndex = 9
        Me.lstNumWalking.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lstNumRunning
        '
        Me.lstNumRunning.Enabled = False
        Me.lstNumRunning.Location = New System.Drawing.Point(128, 120)
        Me.lstNumRunning.Name = "lstNumRunning"
        Me.lstNumRunning.Size = New System.Drawing.Size(56, 20)
        Me.lstNumRunning.TabIndex = 8
        Me.lstNumRunning.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lstNumFitness
        '
        Me.lstNumFitness.Enabled = False
        Me.lstNumFitness.Location = New System.Drawing.Point(128, 88)
        Me.lstNumFitness.Name = "lstNumFitness"
        Me.lstNumFitness.Size = New System.Drawing.Size(56, 20)
        Me.lstNumFitness.TabIndex = 7
        Me.lstNumFitness.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lstNumBasketball
        '
        Me.lstNumBasketball.Enabled = False
        Me.lstNumBasketball.Location = New System.Drawing.Point(128, 56)
        Me.lstNumBasketball.Name = "lstNumBasketball"
        Me.lstNumBasketball.Size = New System.Drawing.Size(56, 20)
        Me.lstNumBasketball.TabIndex = 6
        Me.lstNumBasketball.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lstNumCrosstrainers
        '
        Me.lstNumCrosstrainers.Enabled = False
        Me.lstNumCrosstrainers.Location = New System.Drawing.Point(128, 24)
        Me.lstNumCrosstrainers.Name = "lstNumCrosstrainers"
        Me.lstNumCrosstrainers.Size = New System.Drawing.Size(56, 20)
        Me.lstNumCrosstrainers.TabIndex = 5
        Me.lstNumCrosstrainers.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkWalking
        '
        Me.chkWalking.Enabled = False
        Me.chkWalking.Location = New System.Drawing.Point(16, 152)
        Me.chkWalking.Name = "chkWalking"
        Me.chkWalking.TabIndex = 4
        Me.chkWalking.Text = "Walking"
        '
        'chkRunning
        '
        Me.chkRunning.Enabled = False
        Me.chkRunning.Location = New System.Drawing.Point(16, 120)
        Me.chkRunning.Name = "chkRunning"
        Me.chkRunning.TabIndex = 3
        Me.chkRunning.Text = "Running"
        '
        'chkFitness
        '
        Me.chkFitness.Enabled = False
        Me.chkFitness.Location = New System.Drawing.Point(16, 88)
        Me.chkFitness.Name = "chkFitness"
        Me.chkFitness.TabIndex = 2
        Me.chkFitness.Text = "Fitness"
        '
        'chkBasketball
        '
        Me.chkBasketball.Enabled = False
        Me.chkBasketball.Location = New System.Drawing.Point(16, 56)
        Me.chkBasketball.Name = "chkBasketball"
        Me.chkBasketball.TabIndex = 1
        Me.chkBasketball.Text = "Basketball"
        '
        'chkCrossTrainers
        '
        Me.chkCrossTrainers.Enabled = False
        Me.chkCrossTrainers.Location = New System.Drawing.Point(16, 24)
        Me.chkCrossTrainers.Name = "chkCrossTrainers"
        Me.chkCrossTrainers.TabIndex = 0
        Me.chkCrossTrainers.Text = "Cross-Trainers"
        '
        'tmrSneaker
        '
        Me.tmrSneaker.Interval = 1000
        '
        'cmbSize
        '
        Me.cmbSize.Items.AddRange(New Object() {"Adult", "Child"})
        Me.cmbSize.Location = New System.Drawing.Point(48, 48)
        Me.cmbSize.Name = "cmbSize"
        Me.cmbSize.Size = New System.Drawing.Size(88, 21)
        Me.cmbSize.Sorted = True
        Me.cmbSize.TabIndex = 0
        Me.cmbSize.Text = "Select a Size"
        '
        'picBrand
        '
        Me.picBrand.BackColor = System.Drawing.Color.Transparent
        Me.picBrand.Location = New System.Drawing.Point(16, 96)
        Me.picBrand.Name = "picBrand"
        Me.picBrand.Size = New System.Drawing.Size(312, 280)
        Me.picBrand.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picBrand.TabIndex = 3
        Me.picBrand.TabStop = False
        '
        'btnCalculate
        '
        Me.btnCalculate.BackColor = System.Drawing.Color.Gainsboro
        Me.btnCalculate.Location = New System.Drawing.Point(368, 240)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.TabIndex = 4
        Me.btnCalculate.Text = "Calculate"
        '
        'btnResetForm
        '
        Me.btnResetForm.BackColor = System.Drawing.Color.Gainsboro
        Me.btnResetForm.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnResetForm.Location = New System.Drawing.Point(464, 240)
        Me.btnResetForm.Name = "btnResetForm"
        Me.btnResetForm.TabIndex = 5
        Me.btnResetForm.Text = "Reset Form"
        '
        'lblTotal
        '
        Me.lblTotal.Font = New System.Drawing.Font("Arial Black", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.Location = New System.Drawing.Point(360, 296)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(200, 80)
        Me.lblTotal.TabIndex = 6
        Me.lblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDateAndTime
        '
        Me.lblDateAndTime.Font = New System.Drawing.Font("Arial Black", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateAndTime.Location = New System.Drawing.Point(16, 408)
        Me.lblDateAndTime.Name = "lblDateAndTime"
        Me.lblDateAndTime.Size = New System.Drawing.Size(568, 32)
        Me.lblDateAndTime.TabIndex = 7
        Me.lblDateAndTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmSneaker
        '
        Me.AcceptButton = Me.btnCalculate
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnResetForm
        Me.ClientSize = New System.Drawing.Size(600, 442)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblDateAndTime)
        Me.Controls.Add(Me.lblTotal)
        Me.Controls.Add(Me.btnResetForm)
        Me.Controls.Add(Me.btnCalculate)
        Me.Controls.Add(Me.picBrand)
        Me.Controls.Add(Me.cmbSize)
        Me.Controls.Add(Me.grpStyle)
        Me.Controls.Add(Me.cmbBrand)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.mnuSneaker
        Me.Name = "frmSneaker"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sneaker Quote (tm)"
        Me.grpStyle.ResumeLayout(False)
        CType(Me.lstNumWalking, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstNumRunning, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstNumFitness, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstNumBasketball, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstNumCrosstrainers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents mnuHelp As System.Windows.Forms.MenuItem
    Friend WithEvents cmbBrand As System.Windows.Forms.ComboBox
    Friend WithEvents grpStyle As System.Windows.Forms.GroupBox
    Friend WithEvents chkWalking As System.Windows.Forms.CheckBox
    Friend WithEvents chkRunning As System.Windows.Forms.CheckBox
    Friend WithEvents chkFitness As System.Windows.Forms.CheckBox
    Friend WithEvents chkBasketball As System.Windows.Forms.CheckBox
    Friend WithEvents chkCrossTrainers As System.Windows.Forms.CheckBox
    Friend WithEvents cmbSize As System.Windows.Forms.ComboBox
    Friend WithEvents picBrand As System.Windows.Forms.PictureBox
    Friend WithEvents btnCalculate As System.Windows.Forms.Button
    Friend WithEvents btnResetForm As System.Windows.Forms.Button
    Friend WithEvents lstNumCrosstrainers As System.Windows.Forms.NumericUpDown
    Friend WithEvents lstNumBasketball As System.Windows.Forms.NumericUpDown
    Friend WithEvents lstNumFitness As System.Windows.Forms.NumericUpDown
    Friend WithEvents lstNumRunning As System.Windows.Forms.NumericUpDown
    Friend WithEvents lstNumWalking As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents mnuFile As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAbout As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPreferences As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDateAndTime As System.Windows.Forms.MenuItem
    Friend WithEvents mnuColors As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDTOn As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDTOff As System.Windows.Forms.MenuItem
    Friend WithEvents mnuColDefault As System.Windows.Forms.MenuItem
    Friend WithEvents mnuColCustom As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSneaker As System.Windows.Forms.MainMenu
    Friend WithEvents tmrSneaker As System.Windows.Forms.Timer
    Friend WithEvents lblDateAndTime As System.Windows.Forms.Label
    Friend WithEvents dlgSneaker As System.Windows.Forms.ColorDialog
    Friend WithEvents mnuColRandom As System.Windows.Forms.MenuItem
#End Region
End Class
