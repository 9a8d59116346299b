''' <summary>
''' The jobs of the main form, and the rules they rest on, through its own controls and buttons.
''' </summary>
Public Class FrmProgressionTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of this class for each test, so every test works on a fresh form
    ''' that Dispose releases.
    ''' </summary>
    Private ReadOnly form As New frmProgression

    Public Sub New()
        ' The form is shown because PerformClick raises Click only when the button can be
        ' selected, which needs it visible.
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    Private Function Calculate(ByVal vi As String, ByVal elements As String) As List(Of String)
        form.mtxtVI.Text = vi
        form.mtxtElements.Text = elements
        ' Answer closes each modal dialog the click opens and returns their titles, so an empty
        ' list means no message appeared.
        Return Answer(AddressOf form.cmdCalculate.PerformClick)
    End Function

    <Fact>
    Public Sub FormLoadsItsIcon()
        Assert.Equal(16, form.Icon.Width)
    End Sub

    <Fact>
    Public Sub CalculateFillsBothColumns()
        Assert.Empty(Calculate("10", "2"))
        ' With VI 10 and 2 elements, 3 + 17 and 5 + 15 both make 20, a mean of 10, and every value
        ' ends with a line break.
        Assert.Equal("3" & vbCrLf & "17" & vbCrLf, form.txtFeH.Text)
        Assert.Equal("5" & vbCrLf & "15" & vbCrLf, form.txtCeR.Text)
        Assert.True(form.txtFeH.Enabled And form.txtCeR.Enabled)
    End Sub

    <Fact>
    Public Sub CleanFormClearsInputsAndResults()
        Calculate("10", "2")
        form.cmdClean.PerformClick()
        ' Joining all four texts checks in one assertion that each is empty.
        Assert.Equal("", form.mtxtVI.Text & form.mtxtElements.Text & form.txtFeH.Text & form.txtCeR.Text)
        Assert.False(form.txtFeH.Enabled Or form.txtCeR.Enabled)
    End Sub

    <Fact>
    Public Sub SaveAsWritesTheResults()
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".txt")
        Calculate("10", "2")
        ' The Save dialog is answered by typing the temp path into its editable combo box and
        ' pressing Save.
        Answer(AddressOf form.cmdSave.PerformClick,
            Sub(dialog)
                Dim controls = dialog.Controls.Cast(Of Control)()
                controls.OfType(Of ComboBox).First(Function(box) box.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                controls.OfType(Of Button).First(Function(button) button.Text = "Save").PerformClick()
            End Sub)
        Dim saved As String = IO.File.ReadAllText(file)
        ' The file is deleted before the assertions so a failing one leaves nothing behind.
        IO.File.Delete(file)
        Assert.Contains(vbTab & "*** Progression ***" & vbCrLf, saved)
        Assert.Contains("VI = 10; with 2 elements." & vbCrLf, saved)
        Assert.Contains("Fleshler & Hoffman is: " & vbCrLf & "3" & vbCrLf & "17" & vbCrLf, saved)
        ' The saved header spells "Raynolds", so the expected text keeps that spelling.
        Assert.Contains("Catania & Raynolds is: " & vbCrLf & "5" & vbCrLf & "15" & vbCrLf, saved)
    End Sub

    <Fact>
    Public Sub OnlyTheTickedProgressionIsShown()
        form.chkCatania.Checked = False
        Calculate("10", "2")
        Assert.Equal("3" & vbCrLf & "17" & vbCrLf, form.txtFeH.Text)
        Assert.Equal("", form.txtCeR.Text)
        form.chkFleshler.Checked = False
        ' With neither box ticked, one "Choice a Progression" dialog appears and both columns stay
        ' empty.
        Assert.Equal({"Choice a Progression"}, Calculate("10", "2"))
        Assert.Equal("", form.txtFeH.Text & form.txtCeR.Text)
    End Sub

    <Fact>
    Public Sub EmptyFieldShowsInvalidNumberFormat()
        Assert.Equal({"Invalid Number Format"}, Calculate("10", ""))
        Assert.Equal("", form.txtFeH.Text & form.txtCeR.Text)
    End Sub

    <Fact>
    Public Sub ValuesBelowTwoAreRaisedToTwo()
        ' VI 1 and 0 elements each bring a WARNING and become 2; both progressions then give 1 and
        ' 3, whose mean is 2.
        Assert.Equal({"WARNING!", "WARNING!"}, Calculate("1", "0"))
        Assert.Equal("1" & vbCrLf & "3" & vbCrLf, form.txtFeH.Text)
        Assert.Equal("1" & vbCrLf & "3" & vbCrLf, form.txtCeR.Text)
    End Sub

End Class
