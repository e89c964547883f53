Imports System.Math
Imports System
Imports Microsoft.VisualBasic

''' <summary>
''' Counter quote form. Brand and size choices drive the picture, the style boxes and the total, and
''' each style check box gates its own quantity box.
''' </summary>
Public Class frmSneaker
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Holds the back colour as a packed ARGB integer from ToArgb, so opaque white is stored as -1.
    ''' This is the value written to the BackColor setting.
    ''' </summary>
    Dim m_intBackColor As Integer
    ''' <summary>
    ''' Mirrors the DateDisplay setting. SaveSetting stores it per Windows user under the VB and VBA
    ''' Program Settings registry key as the text True or False.
    ''' </summary>
    Dim m_blnDateDisplay As Boolean

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        AddHandler Me.Load, AddressOf frmSneaker_Load
        ' Load and Calculate are wired here rather than with Handles, so adding Handles to those
        ' methods as well would run them twice per event.
        AddHandler btnCalculate.Click, AddressOf btnCalculate_Click

    End Sub

    'Main entry point for the application.
    <STAThread()> Shared Sub Main()
        Application.Run(New frmSneaker)
    End Sub

#End Region

    ' Fills the brand list, shows the default picture and restores the saved back color and date display
    Private Sub frmSneaker_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'Fills the brand combo box with the brands that ImageChange knows
        cmbBrand.Items.AddRange(New Object() {"Adidas", "Reebok", "Nike", "Etonic", "Converse"})

        'No brand is chosen yet, so this shows the default picture
        ImageChange()

        'Reads the saved background color (white where nothing is saved) and sets the radio marks
        m_intBackColor = GetSetting("SNEAKERQUOTE", "Startup", "BackColor", Color.White.ToArgb)
        Me.BackColor = Color.FromArgb(m_intBackColor)
        mnuColDefault.Checked = (m_intBackColor = Color.White.ToArgb)
        mnuColCustom.Checked = Not mnuColDefault.Checked

        'Reads the saved date display (off where nothing is saved) and sets the timer, label and menus
        m_blnDateDisplay = GetSetting("SNEAKERQUOTE", "Startup", "DateDisplay", False)
        tmrSneaker.Enabled = m_blnDateDisplay
        lblDateAndTime.Visible = m_blnDateDisplay
        mnuDTOn.Enabled = Not m_blnDateDisplay
        mnuDTOff.Enabled = m_blnDateDisplay

    End Sub

    ' Changes the selected image when a brand is selected in the combo box
    Private Sub cmbBrand_SelectionChangeCommitted(ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles cmbBrand.SelectionChangeCommitted

        ' SelectionChangeCommitted fires only on a user choice, so the resets that clear
        ' SelectedItem in code do not re-enter this.
        SizeAndBrand()

    End Sub

    ' Constance lesseining for the Cross-Trainers check box
    Private Sub chkCrossTrainers_CheckedChanged(ByVal sender As Object, _
ByVal e As System.EventArgs) Handles chkCrossTrainers.CheckedChanged

        'Checks the text of the check box
        If chkCrossTrainers.Checked = True Then
            ' The quantity keeps its value when the box is unticked. Only the resets set it back
            ' to 0.
            lstNumCrosstrainers.Enabled = True
        ElseIf chkCrossTrainers.Checked = False Then
            lstNumCrosstrainers.Enabled = False
        End If

    End Sub

    ' Constance lesseining for the Fitness check box
    Private Sub chkFitness_CheckedChanged(ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles chkFitness.CheckedChanged

        'Checks the text of the check box
        If chkFitness.Checked = True Then
            lstNumFitness.Enabled = True
        ElseIf chkFitness.Checked = False Then
            lstNumFitness.Enabled = False
        End If

    End Sub

    ' Constance lesseining for the Running check box
    Private Sub chkRunning_CheckedChanged(ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles chkRunning.CheckedChanged

        'Checks the text of the check box
        If chkRunning.Checked = True Then
            lstNumRunning.Enabled = True
        ElseIf chkRunning.Checked = False Then
            lstNumRunning.Enabled = False
        End If

    End Sub

    ' Constance lesseining for the Walking check box
    Private Sub chkWalking_CheckedChanged(ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles chkWalking.CheckedChanged

        'Checks the text of the check box
        If chkWalking.Checked = True Then
            lstNumWalking.Enabled = True
        ElseIf chkWalking.Checked = False Then
            lstNumWalking.Enabled = False
        End If

    End Sub

    ' Constance lesseining for the Basketball check box
    Private Sub chkBasketball_CheckedChanged(ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles chkBasketball.CheckedChanged

        'Checks the text of the check box
        If chkBasketball.Checked = True Then
            lstNumBasketball.Enabled = True
        ElseIf chkBasketball.Checked = False Then
            lstNumBasketball.Enabled = False
        End If

    End Sub

    ' Runs the size and brand procedure when a size is selected in the combo box
    Private Sub cmbSize_SelectionChangeCommitted(ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles cmbSize.SelectionChangeCommitted

        SizeAndBrand()

    End Sub

    ' This Procedure Changes the picture of the specific brand on picBrand
    Public Sub ImageChange()

        'Checks to see if the brand combo box has not been selected and changes the image accordingly
        If cmbBrand.SelectedItem = Nothing Then
            ' FromFile resolves the relative name against the current working directory and throws
            ' if the file is absent.
            picBrand.Image = System.Drawing.Image.FromFile("sneakerquote.gif")

            'Checks the brand combo box to see what text is readed and changes the image accordingly
        ElseIf cmbBrand.SelectedItem = "Adidas" Then
            ' The file name comes from the brand text, so "Nike" loads "Nike.gif". A brand not
            ' listed here leaves the previous picture in place.
            picBrand.Image = System.Drawing.Image.FromFile(cmbBrand.SelectedItem & ".gif")

        ElseIf cmbBrand.SelectedItem = "Reebok" Then
            picBrand.Image = System.Drawing.Image.FromFile(cmbBrand.SelectedItem & ".gif")

        ElseIf cmbBrand.SelectedItem = "Nike" Then
            picBrand.Image = System.Drawing.Image.FromFile(cmbBrand.SelectedItem & ".gif")

        ElseIf cmbBrand.SelectedItem = "Etonic" Then
            picBrand.Image = System.Drawing.Image.FromFile(cmbBrand.SelectedItem & ".gif")

        ElseIf cmbBrand.SelectedItem = "Converse" Then
            picBrand.Image = System.Drawing.Image.FromFile(cmbBrand.SelectedItem & ".gif")

        End If

    End Sub

    ' This procedure changes the picture and enables the styles once both a size and a brand are chosen
    Public Sub SizeAndBrand()

        'Changes the picture for the chosen brand
        ImageChange()

        'Enables the style check boxes when both combo boxes have a selection
        If cmbSize.SelectedItem <> Nothing And cmbBrand.SelectedItem <> Nothing Then
            chkCrossTrainers.Enabled = True
            chkBasketball.Enabled = True
            chkFitness.Enabled = True
            chkRunning.Enabled = True
            chkWalking.Enabled = True
        End If

    End Sub

    ' This procedure adds up the pairs of the checked styles and shows the quote total in lblTotal
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'Price per pair of the chosen brand and size
        Dim decPrice As Decimal
        Select Case cmbBrand.SelectedItem & " " & cmbSize.SelectedItem
            Case "Adidas Adult" : decPrice = 65
            Case "Adidas Child" : decPrice = 45
            Case "Reebok Adult" : decPrice = 55
            Case "Reebok Child" : decPrice = 40
            Case "Nike Adult" : decPrice = 70
            Case "Nike Child" : decPrice = 50
            Case "Etonic Adult" : decPrice = 50
            Case "Etonic Child" : decPrice = 35
            Case "Converse Adult" : decPrice = 45
            Case "Converse Child" : decPrice = 30
        End Select

        'Counts the pairs of the checked styles only
        Dim intPairs As Integer
        If chkCrossTrainers.Checked = True Then intPairs += lstNumCrosstrainers.Value
        If chkBasketball.Checked = True Then intPairs += lstNumBasketball.Value
        If chkFitness.Checked = True Then intPairs += lstNumFitness.Value
        If chkRunning.Checked = True Then intPairs += lstNumRunning.Value
        If chkWalking.Checked = True Then intPairs += lstNumWalking.Value

        'Shows the total as currency
        lblTotal.Text = FormatCurrency(intPairs * decPrice)

    End Sub

    ' This procedure resets everything on form if the btnResetForm has been pressed and 
    ' puts all data back to its preset status.
    Public Sub btnResetForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnResetForm.Click

        ' Clears the brand and size combo boxes
        cmbBrand.SelectedItem = Nothing
        cmbSize.SelectedItem = Nothing

        ' Set the Default Text for the Combo Boxes
        cmbSize.Text = "Select a Size"
        ' The prompt text is set after the selection is cleared, since clearing the selection
        ' blanks the text.
        cmbBrand.Text = "Select a Brand"

        ' Unchecks all checkboxes and disables them
        chkCrossTrainers.Checked = False
        chkBasketball.Checked = False
        chkFitness.Checked = False
        chkRunning.Checked = False
        chkWalking.Checked = False

        ' Unchecking above has already disabled each quantity box through its CheckedChanged
        ' handler. This step disables the style boxes themselves.
        chkCrossTrainers.Enabled = False
        chkBasketball.Enabled = False
        chkFitness.Enabled = False
        chkRunning.Enabled = False
        chkWalking.Enabled = False

        ' Set all Numeric Up Downs to 0
        lstNumCrosstrainers.Text = 0
        ' The integer 0 becomes the text "0" here only because Option Strict is Off.
        lstNumBasketball.Text = 0
        lstNumFitness.Text = 0
        lstNumRunning.Text = 0
        lstNumWalking.Text = 0

        ' Release the current image and run procedure to set the default image
        picBrand.Image.Dispose()
        ' With the brand cleared, ImageChange loads the default picture.
        ImageChange()

        ' Set total in lblTotal to nothing
        lblTotal.Text = ""

    End Sub

    ' This procedure resets only that which involves changing the shoe
    Public Sub ResetFormShoe()

        ' Clears the brand combo box
        cmbBrand.SelectedItem = Nothing

        ' Set the Default Text for the Combo Boxes
        cmbBrand.Text = "Select a Brand"

        ' Unchecks all checkboxes and disables them
        chkCrossTrainers.Checked = False
        chkBasketball.Checked = False
        chkFitness.Checked = False
        chkRunning.Checked = False
        chkWalking.Checked = False

        chkCrossTrainers.Enabled = False
        chkBasketball.Enabled = False
        chkFitness.Enabled = False
        chkRunning.Enabled = False
        chkWalking.Enabled = False

        ' Set all Numeric Up Downs to 0
        lstNumCrosstrainers.Text = 0
        lstNumBasketball.Text = 0
        lstNumFitness.Text = 0
        lstNumRunning.Text = 0
        lstNumWalking.Text = 0

        ' Set image to default and run procedure to 
        ImageChange()

        ' Set total in lblTotal to nothing
        lblTotal.Text = ""

    End Sub

    ' This procedure resets only that which involves changing the size
    Public Sub ResetFormSize()

        ' Clears the size combo box
        cmbSize.SelectedItem = Nothing

        ' Set the Default Text for the Combo Boxes
        cmbSize.Text = "Select a Size"

        ' Unchecks all checkboxes and disables them
        chkCrossTrainers.Checked = False
        chkBasketball.Checked = False
        chkFitness.Checked = False
        chkRunning.Checked = False
        chkWalking.Checked = False

        chkCrossTrainers.Enabled = False
        chkBasketball.Enabled = False
        chkFitness.Enabled = False
        chkRunning.Enabled = False
        chkWalking.Enabled = False

        ' Set all Numeric Up Downs to 0
        lstNumCrosstrainers.Text = 0
        lstNumBasketball.Text = 0
        lstNumFitness.Text = 0
        lstNumRunning.Text = 0
        lstNumWalking.Text = 0

        ' Set image to default and run procedure to 
        ImageChange()

        ' Set total in lblTotal to nothing
        lblTotal.Text = ""

    End Sub

    ' This procedure sets the procedure that make sure the 
    ' form gets reset if someone changes the shoe after the form
    Private Sub cmbBrand_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles cmbBrand.Click

        'Checks if checkboxes are checked, if so it resets everything but size
        If chkCrossTrainers.Checked = True Or _
        chkBasketball.Checked = True Or _
        chkFitness.Checked = True Or _
        chkRunning.Checked = True Or _
        chkWalking.Checked = True Then

            ' Clicking the box to open the list runs this before a new brand is committed. The old
            ' quantities are cleared before SizeAndBrand runs for the new brand.
            ResetFormShoe()

        End If

    End Sub

    ' This procedure sets the procedure that make sure the 
    ' form gets reset if someone changes the size after the form
    Private Sub cmbSize_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles cmbSize.Click

        'Checks if checkboxes are checked, if so it resets everything but brand
        If chkCrossTrainers.Checked = True Or _
        chkBasketball.Checked = True Or _
        chkFitness.Checked = True Or _
        chkRunning.Checked = True Or _
        chkWalking.Checked = True Then

            ' Runs before a new size is committed, so the old quantities are cleared before
            ' SizeAndBrand runs for the new size.
            ResetFormSize()

        End If

    End Sub

    ' Constance lesseining for the Exit menu item
    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles mnuExit.Click

        'Password Prompt for exiting
        Dim strPassword As String

        ' InputBox returns an empty string on Cancel, which falls to the wrong-password branch.
        ' The form has no control box, so this menu is its close path.
        strPassword = InputBox("Please Type in the Password to Exit Sneaker Quote (TM).", "Exit Sneaker Quote (TM)?", "")
        If strPassword = "1234" Then
            Me.Close()
        Else
            MsgBox("I am sorry that is the wrong password.")
        End If

    End Sub

    ' On every tick of the clock the lblDateAndTime Label is set to the current time as specified by the system
    Private Sub tmrSneaker_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrSneaker.Tick

        'Set the current date and time as Now value 
        lblDateAndTime.Text = Now

    End Sub

    ' Turns the Time and Date on and changes the registry to reflect this.
    Private Sub mnuDTOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDTOn.Click

        'Sets the timer, visibility of the date label, and enabled property of the Off menu to true 
        tmrSneaker.Enabled = True
        ' The timer ticks every 1000 ms, so the label first shows the time up to a second after
        ' this.
        lblDateAndTime.Visible = True
        mnuDTOff.Enabled = True

        'Sets the enabled property of the button to false 
        mnuDTOn.Enabled = False

        'Sets the variable true 
        m_blnDateDisplay = True
        'Saves the status of the variable
        SaveSetting("SNEAKERQUOTE", "Startup", "DateDisplay", m_blnDateDisplay)

    End Sub

    ' Turns the Time and Date off and changes the registry to reflect this. 
    Private Sub mnuDTOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDTOff.Click

        'Sets the timer, visibility of the date label, and enabled property of the Off menu to False 
        tmrSneaker.Enabled = False
        lblDateAndTime.Visible = False
        ' Only one of On and Off is enabled at a time, so each item can only switch to the other
        ' state.
        mnuDTOff.Enabled = False
        'Sets the enabled property of the button to true 
        mnuDTOn.Enabled = True
        'Sets the status of the variable 
        m_blnDateDisplay = False
        'Saves the status of the variable
        SaveSetting("SNEAKERQUOTE", "Startup", "DateDisplay", m_blnDateDisplay)

    End Sub

    ' This procedure changes the background color to the default white and  
    ' Saves it to the registry
    Private Sub mnuColDefault_Click(ByVal sender As System.Object, ByVal e As _
    System.EventArgs) Handles mnuColDefault.Click

        'Sets the form's background color to white 
        Me.BackColor = Color.White
        mnuColDefault.Checked = True
        ' Default and Custom are radio marks, so exactly one is checked after a colour change.
        mnuColCustom.Checked = False
        'Sets the variable to the background color 
        m_intBackColor = BackColor.ToArgb
        'Puts the variable in the registry
        SaveSetting("SNEAKERQUOTE", "Startup", "BackColor", m_intBackColor)

    End Sub

    ' This procedure allows the user to change the background color of the form and 
    ' Saves it to the registry
    Private Sub mnuColCustom_Click(ByVal sender As System.Object, ByVal e As _
    System.EventArgs) Handles mnuColCustom.Click

        'Shows the color dialog options and sets the background color to the selected color on OK only
        If dlgSneaker.ShowDialog() = DialogResult.OK Then
            Me.BackColor = dlgSneaker.Color
            mnuColDefault.Checked = False
            mnuColCustom.Checked = True
            'Sets the variable to the background color 
            m_intBackColor = dlgSneaker.Color.ToArgb
            'Puts the variable in the registry
            SaveSetting("SNEAKERQUOTE", "Startup", "BackColor", m_intBackColor)
        End If

    End Sub


    ' Generates three random numbers, creates a random color with those numbers and saves it to the registry
    Private Sub mnuColRandom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuColRandom.Click

        'Integer variables for RGB values 
        Dim rintR As Integer
        Dim rintG As Integer
        Dim rintB As Integer
        'Sets the random values for rintR 
        Randomize()
        ' Rnd returns a value in [0, 1), so each channel lands in 0 to 254; for example Rnd 0.999
        ' gives Int(254.745) = 254.
        rintR = Int(255 * Rnd())
        'Sets the random values for rintG 
        Randomize()
        rintG = Int(255 * Rnd())
        'Sets the random values for rintB 
        Randomize()
        rintB = Int(255 * Rnd())
        'Sets the form's background color by passing through the random numbers. 
        Me.BackColor = Color.FromArgb(rintR, rintG, rintB)

        mnuColDefault.Checked = False
        ' A random colour counts as custom for the radio marks on the Colors menu.
        mnuColCustom.Checked = True
        'Sets the variable to the background color
        m_intBackColor = Me.BackColor.ToArgb
        'Puts the variable in the registry
        SaveSetting("SNEAKERQUOTE", "Startup", "BackColor", m_intBackColor)

    End Sub

    ' This procedure displays the message box in the form of About
    Private Sub mnuAbout_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles mnuAbout.Click

        ' Chr(13) breaks the message into separate lines.
        MsgBox("Sneaker Quote (TM)" & Chr(13) & _
        "Version 1.0" & Chr(13) & _
        "Designed by Alex Example" & Chr(13) & _
        "Guidance and support by Sam Sample", MsgBoxStyle.OkOnly, _
        "About Sneaker Quote (TM)")

    End Sub


End Class
