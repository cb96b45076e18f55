''' <summary>001_DIO: boards, Active/Stop, outputs and inputs through its own Form1.</summary>
Public Class DIOTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of this class for each test, so every test drives its own Form1
    ''' and its own board settings.
    ''' </summary>
    Private ReadOnly form As New DIO.Form1()
    Private ReadOnly btnActive, btnExit As Button
    Private ReadOnly outputs() As CheckBox

    Public Sub New()
        ' Two boards are set before the form is shown, which is why the start test can expect the
        ' label to read 2 and the selector to stop at 1.
        StartCard(2)
        btnActive = Find(Of Button)(form, "btnActive")
        btnExit = Find(Of Button)(form, "btnExit")
        ' DO1 to DO8 land at indexes 0 to 7, so outputs(i) is the box for output line i + 1.
        outputs = Enumerable.Range(1, 8).Select(Function(i) Find(Of CheckBox)(form, "DO" & i)).ToArray()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' A test may end while the card is active (the button then reads Stop), so Stop is clicked
        ' before closing.
        If btnActive.Text = "Stop" Then btnActive.PerformClick()
        form.Close()
    End Sub

    <Fact>
    Public Sub StartShowsTheBoardsFoundAndLimitsTheSelector()
        ' No message box is expected when boards are found, unlike the "Card not found!" box with
        ' none.
        Assert.Empty(Answering(AddressOf form.Show))
        Dim selector = Find(Of NumericUpDown)(form, "nudActiveBoard")
        Assert.Equal("2", Find(Of Label)(form, "lblTotalboard").Text)
        ' Boards are numbered from zero, so two boards give a range of 0 to 1.
        Assert.Equal(0D, selector.Minimum)
        Assert.Equal(1D, selector.Maximum)
    End Sub

    <Fact>
    Public Sub ActiveEnablesAndClearsTheOutputsAndStopDisablesThem()
        form.Show()
        ' This box is ticked before Active so the test can show that Active unticks it.
        outputs(2).Checked = True
        btnActive.PerformClick()
        Assert.Equal("Stop", btnActive.Text)
        Assert.False(btnExit.Enabled)
        Assert.False(Find(Of TextBox)(form, "txbShow").Visible)
        Assert.All(outputs, Sub(box) Assert.True(box.Enabled And Not box.Checked))
        btnActive.PerformClick()
        Assert.Equal("Active", btnActive.Text)
        Assert.True(btnExit.Enabled)
        Assert.All(outputs, Sub(box) Assert.False(box.Enabled))
    End Sub

    <Fact>
    Public Sub TickedOutputsAreWrittenAndReadBack()
        Dim readBack = Find(Of Label)(form, "lblReadBack")
        form.Show()
        btnActive.PerformClick()
        Assert.True(WaitFor(Function() readBack.Text = "0"))
        ' ClickBox raises Click as a user would, which setting Checked alone would not.
        ClickBox(outputs(0))
        ClickBox(outputs(2))
        ' Boxes 0 and 2 are bits 0 and 2, giving 1 + 4 = 5; adding box 7 gives 5 + 128 = 133,
        ' which reads 85 in hexadecimal.
        Assert.True(WaitFor(Function() readBack.Text = "5"), readBack.Text)
        ClickBox(outputs(7))
        Assert.True(WaitFor(Function() readBack.Text = "85"), readBack.Text)
    End Sub

    <Fact>
    Public Sub InputsThatAreOnLightTheirLampsRed()
        Dim lamps = Enumerable.Range(1, 8).Select(Function(i) Find(Of PictureBox)(form, "DI" & i)).ToArray()
        Dim red = Find(Of PictureBox)(form, "pbRed").Image
        Dim gray = Find(Of PictureBox)(form, "pbGray").Image
        form.Show()
        Assert.All(lamps, Sub(lamp) Assert.Same(gray, lamp.Image))
        btnActive.PerformClick()
        ' &H85 sets bits 0, 2 and 7, so lamps 1, 3 and 8 should turn red, as the next assertion
        ' lists.
        SetInputs(&H85)
        Assert.True(WaitFor(Function() lamps(0).Image Is red))
        Assert.Equal({red, gray, red, gray, gray, gray, gray, red}, lamps.Select(Function(lamp) lamp.Image))
    End Sub

End Class
