Imports System.Drawing
Imports System.Reflection
Imports System.Windows.Forms
Imports SneakerProject
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Drives frmSneaker as a clerk does, one job a test. Settings the tests write are put back after each.
Public Class FormTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit tests that open frmSneaker and drive it through its combo boxes, check boxes, buttons
    ''' and menus, then check enabled and checked states, totals, and settings under
    ''' SNEAKERQUOTE/Startup. xUnit builds a new instance for each test, so these two fields capture
    ''' that test's starting settings, and Dispose writes them back afterwards. Start keeps the one
    ''' live form in the form field, and Dispose closes it. Pick and Raise play user events the form
    ''' reacts to. Parallel runs are disabled because every test shares the same stored settings.
    ''' </summary>
    Private ReadOnly savedBackColor As String = GetSetting("SNEAKERQUOTE", "Startup", "BackColor")
    Private ReadOnly savedDateDisplay As String = GetSetting("SNEAKERQUOTE", "Startup", "DateDisplay")
    Private form As frmSneaker

    Public Sub Dispose() Implements IDisposable.Dispose
        If form IsNot Nothing Then form.Dispose()
        Put("BackColor", savedBackColor)
        Put("DateDisplay", savedDateDisplay)
    End Sub

    ' Writes a setting, or deletes it for an empty value
    Private Shared Sub Put(key As String, value As String)
        ' GetSetting gives "" for a missing setting, so an empty saved value means the key was
        ' absent and is removed again. The empty Catch lets deleting an already absent key pass
        ' quietly.
        If value <> "" Then
            SaveSetting("SNEAKERQUOTE", "Startup", key, value)
        Else
            Try
                DeleteSetting("SNEAKERQUOTE", "Startup", key)
            Catch ex As Exception
            End Try
        End If
    End Sub

    ' Opens the form as Sub Main does, so its Load handler runs
    Private Function Start() As frmSneaker
        ' Disposing first means a test that restarts leaves only one form open, and that form is
        ' the one Dispose closes.
        If form IsNot Nothing Then form.Dispose()
        form = New frmSneaker
        form.Show()
        Return form
    End Function

    ' Chooses an item as a user does: the click on the box, then the committed choice
    Private Shared Sub Pick(box As ComboBox, item As String)
        ' Setting SelectedItem in code does not raise SelectionChangeCommitted, so the protected
        ' raisers are invoked directly to reach the form's handlers.
        Raise(box, "OnClick")
        box.SelectedItem = item
        Raise(box, "OnSelectionChangeCommitted")
    End Sub

    Private Shared Sub Raise(control As Control, name As String)
        ' GetMethod on the runtime type with NonPublic also finds protected methods inherited from
        ' Control. A name that does not match returns Nothing, and the test fails with a null
        ' reference.
        control.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic) _
            .Invoke(control, New Object() {EventArgs.Empty})
    End Sub

    Private Shared Function Styles(f As frmSneaker) As CheckBox()
        ' Styles and Quantities list their controls in the same order, so index i pairs a style
        ' with its own quantity box.
        Return New CheckBox() {f.chkCrossTrainers, f.chkBasketball, f.chkFitness, f.chkRunning, f.chkWalking}
    End Function

    Private Shared Function Quantities(f As frmSneaker) As NumericUpDown()
        Return New NumericUpDown() {f.lstNumCrosstrainers, f.lstNumBasketball, f.lstNumFitness, f.lstNumRunning, f.lstNumWalking}
    End Function

    <Fact>
    Public Sub Start_ListsBrandsAndDefaultPicture_WhiteWithoutClockWhereNothingIsSaved()
        Put("BackColor", "")
        Put("DateDisplay", "")
        Dim f = Start()

        Assert.Equal(New Object() {"Adidas", "Reebok", "Nike", "Etonic", "Converse"}, f.cmbBrand.Items.Cast(Of Object)().ToArray())
        Assert.NotNull(f.picBrand.Image)
        ' With no saved colour, the form falls back to white and marks Default.
        Assert.Equal(Color.White.ToArgb, f.BackColor.ToArgb)
        Assert.True(f.mnuColDefault.Checked)
        Assert.False(f.mnuColCustom.Checked)
        Assert.False(f.tmrSneaker.Enabled)
        Assert.False(f.lblDateAndTime.Visible)
        Assert.True(f.mnuDTOn.Enabled)
        Assert.False(f.mnuDTOff.Enabled)
    End Sub

    <Fact>
    Public Sub SavedColorAndClock_ComeBackAtNextStart()
        Dim f = Start()
        f.mnuColRandom.PerformClick()
        f.mnuDTOn.PerformClick()
        ' The colour is captured before the restart because the second form must restore it from
        ' the saved setting.
        Dim intColor = f.BackColor.ToArgb

        f = Start()
        Assert.Equal(intColor, f.BackColor.ToArgb)
        Assert.True(f.mnuColCustom.Checked)
        Assert.False(f.mnuColDefault.Checked)
        Assert.True(f.tmrSneaker.Enabled)
        Assert.True(f.lblDateAndTime.Visible)
        Assert.False(f.mnuDTOn.Enabled)
        Assert.True(f.mnuDTOff.Enabled)
    End Sub

    <Fact>
    Public Sub SizeAndBrand_EnablesStylesOnlyOnceBothAreChosen()
        Dim f = Start()
        Pick(f.cmbSize, "Adult")
        ' A size alone is not enough; the styles stay disabled until a brand is also chosen.
        Assert.All(Styles(f), Sub(c) Assert.False(c.Enabled))

        Dim before = f.picBrand.Image
        Pick(f.cmbBrand, "Nike")
        ' Choosing a brand replaces the picture object, so reference inequality is enough to show
        ' it changed.
        Assert.NotSame(before, f.picBrand.Image)
        Assert.All(Styles(f), Sub(c) Assert.True(c.Enabled))
    End Sub

    <Fact>
    Public Sub TickingStyle_EnablesItsOwnQuantityBox()
        Dim f = Start()
        Pick(f.cmbSize, "Adult")
        Pick(f.cmbBrand, "Reebok")
        For i = 0 To 4
            Styles(f)(i).Checked = True
            Assert.True(Quantities(f)(i).Enabled)
            Styles(f)(i).Checked = False
            Assert.False(Quantities(f)(i).Enabled)
        Next
    End Sub

    <Fact>
    Public Sub Calculate_TotalsTickedStylesAtTheBrandAndSizePrice()
        Dim f = Start()
        f.btnCalculate.PerformClick()
        ' With nothing chosen or ticked, the total is zero formatted as currency.
        Assert.Equal(FormatCurrency(0), f.lblTotal.Text)

        Pick(f.cmbSize, "Adult")
        Pick(f.cmbBrand, "Nike")
        f.chkRunning.Checked = True
        f.lstNumRunning.Value = 2
        f.chkFitness.Checked = True
        f.lstNumFitness.Value = 3
        f.btnCalculate.PerformClick()
        ' For an adult Nike, 2 running plus 3 fitness gives 5 pairs at 70, so the total is 350.
        Assert.Equal(FormatCurrency(5 * 70), f.lblTotal.Text)

        ' An unticked style keeps its quantity but is left out
        f.chkRunning.Checked = False
        f.btnCalculate.PerformClick()
        Assert.Equal(FormatCurrency(3 * 70), f.lblTotal.Text)

        ' Changing the size clears the ticks, so fitness drops out. Only 4 walking at the child
        ' Nike price of 50 counts, giving 200.
        Pick(f.cmbSize, "Child")
        f.chkWalking.Checked = True
        f.lstNumWalking.Value = 4
        f.btnCalculate.PerformClick()
        Assert.Equal(FormatCurrency(4 * 50), f.lblTotal.Text)
    End Sub

    <Fact>
    Public Sub ChangingBrandOrSize_ClearsStylesThenEnablesThemForTheNewChoice()
        Dim f = Start()
        Pick(f.cmbSize, "Adult")
        Pick(f.cmbBrand, "Nike")
        f.chkRunning.Checked = True
        f.lstNumRunning.Value = 2
        f.btnCalculate.PerformClick()

        ' A new brand clears the ticks, quantities and total. It keeps the size, so the styles
        ' stay enabled.
        Pick(f.cmbBrand, "Adidas")
        Assert.False(f.chkRunning.Checked)
        Assert.Equal(0D, f.lstNumRunning.Value)
        Assert.Equal("", f.lblTotal.Text)
        Assert.Equal("Adult", f.cmbSize.SelectedItem)
        Assert.All(Styles(f), Sub(c) Assert.True(c.Enabled))

        f.chkWalking.Checked = True
        f.lstNumWalking.Value = 1
        Pick(f.cmbSize, "Child")
        Assert.False(f.chkWalking.Checked)
        Assert.Equal(0D, f.lstNumWalking.Value)
        Assert.Equal("Adidas", f.cmbBrand.SelectedItem)
        Assert.All(Styles(f), Sub(c) Assert.True(c.Enabled))
    End Sub

    <Fact>
    Public Sub ResetForm_PutsEverythingBackToTheStart()
        Dim f = Start()
        Pick(f.cmbSize, "Child")
        Pick(f.cmbBrand, "Etonic")
        f.chkBasketball.Checked = True
        f.lstNumBasketball.Value = 2
        f.btnCalculate.PerformClick()

        f.btnResetForm.PerformClick()
        Assert.Null(f.cmbSize.SelectedItem)
        Assert.Null(f.cmbBrand.SelectedItem)
        ' With no selection, each combo box shows its prompt text again.
        Assert.Equal("Select a Size", f.cmbSize.Text)
        Assert.Equal("Select a Brand", f.cmbBrand.Text)
        ' Checked Or Enabled is False only when a box is both unticked and disabled.
        Assert.All(Styles(f), Sub(c) Assert.False(c.Checked Or c.Enabled))
        Assert.All(Quantities(f), Sub(q) Assert.Equal(0D, q.Value))
        Assert.Equal("", f.lblTotal.Text)
    End Sub

    <Fact>
    Public Sub DateAndTime_OnShowsTheTickingClockAndOffHidesIt_BothSaved()
        Dim f = Start()
        f.mnuDTOn.PerformClick()
        Assert.True(f.lblDateAndTime.Visible)
        Assert.False(f.mnuDTOn.Enabled)
        ' The clock choice is stored as the text "True" or "False".
        Assert.Equal("True", GetSetting("SNEAKERQUOTE", "Startup", "DateDisplay"))
        Dim until = Now.AddSeconds(5)
        ' DoEvents pumps messages so the timer's Tick can run on this thread and fill the label.
        ' The five-second cap keeps a stalled timer from hanging the test.
        Do While f.lblDateAndTime.Text = "" And Now < until
            Application.DoEvents()
        Loop
        Assert.NotEqual("", f.lblDateAndTime.Text)

        f.mnuDTOff.PerformClick()
        Assert.False(f.tmrSneaker.Enabled)
        Assert.False(f.lblDateAndTime.Visible)
        Assert.True(f.mnuDTOn.Enabled)
        Assert.False(f.mnuDTOff.Enabled)
        Assert.Equal("False", GetSetting("SNEAKERQUOTE", "Startup", "DateDisplay"))
    End Sub

    <Fact>
    Public Sub Colors_RandomAndDefault_SetBackColorMarksAndSaveIt_CancelledCustomKeepsIt()
        Dim f = Start()
        f.mnuColRandom.PerformClick()
        Assert.NotEqual(Color.White.ToArgb, f.BackColor.ToArgb)
        Assert.True(f.mnuColCustom.Checked)
        Assert.False(f.mnuColDefault.Checked)
        ' The colour is stored as the text of its ARGB integer.
        Assert.Equal(CStr(f.BackColor.ToArgb), GetSetting("SNEAKERQUOTE", "Startup", "BackColor"))

        f.mnuColDefault.PerformClick()
        Assert.Equal(Color.White.ToArgb, f.BackColor.ToArgb)
        Assert.True(f.mnuColDefault.Checked)
        Assert.False(f.mnuColCustom.Checked)
        ' White's ARGB value as a signed integer is -1, which is the value saved for Default.
        Assert.Equal("-1", GetSetting("SNEAKERQUOTE", "Startup", "BackColor"))

        ' Custom, cancelled: the dialog's colour is neither applied nor saved
        f.dlgSneaker = New CancelledColorDialog With {.Color = Color.Red}
        f.mnuColCustom.PerformClick()
        Assert.Equal(Color.White.ToArgb, f.BackColor.ToArgb)
        Assert.True(f.mnuColDefault.Checked)
        Assert.Equal("-1", GetSetting("SNEAKERQUOTE", "Startup", "BackColor"))
    End Sub

    ' A colour dialog that the user cancels at once
    Private Class CancelledColorDialog
        Inherits ColorDialog
        ''' <summary>
        ''' Returning False makes ShowDialog report Cancel, just as if the user closed the dialog
        ''' straight away.
        ''' </summary>
        Protected Overrides Function RunDialog(hwndOwner As IntPtr) As Boolean
            Return False
        End Function
    End Class
End Class
