''' <summary>002_EventAPC: the callback counts input changes between Active and Stop.</summary>
Public Class EventAPCTests
    Implements IDisposable

    Private ReadOnly form As New EventAPC.Form1()
    Private ReadOnly btnActive, btnStop As Button
    Private ReadOnly shown As ListBox
    Private ReadOnly times As Label

    Public Sub New()
        ' One board is enough for these tests.
        StartCard(1)
        btnActive = Find(Of Button)(form, "btnActive")
        btnStop = Find(Of Button)(form, "btnStop")
        shown = Find(Of ListBox)(form, "lxbShow")
        times = Find(Of Label)(form, "lblTimes")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' A disabled Active button means the card is still active, so Stop releases it before the
        ' form closes.
        If Not btnActive.Enabled Then btnStop.PerformClick()
        form.Close()
    End Sub

    ''' <summary>Changes the inputs count times, each once the count before it is shown.</summary>
    Private Sub ChangeInputs(ByVal count As Integer)
        For i = 1 To count
            ' Writing 1, 2, 3 in turn makes every write differ from the one before it, so each
            ' write is a change.
            SetInputs(i)
            ' The expected count is taken before waiting, so a change counted twice or not at all
            ' fails here.
            Dim expected = CStr(Val(times.Text) + 1)
            Assert.True(WaitFor(Function() times.Text = expected), times.Text)
        Next
    End Sub

    Private Sub Activate()
        form.Show()
        ' Active raises exactly one message box, which is answered with its first button.
        Assert.Equal({"Enable all DI/DO"}, Answering(AddressOf btnActive.PerformClick))
    End Sub

    <Fact>
    Public Sub ActiveRegistersTheCallbackAndEachInputChangeCountsOnce()
        Activate()
        Assert.Equal(" Register APC OK!!!", shown.Items(shown.Items.Count - 1))
        Assert.False(btnActive.Enabled)
        ChangeInputs(3)
        ' The label must stay at 3 for half a second, so no extra changes are counted.
        Assert.False(WaitFor(Function() times.Text <> "3", 0.5))
    End Sub

    <Fact>
    Public Sub StopRemovesInterruptCallbackAndEventAndTheCountStops()
        Activate()
        ChangeInputs(1)
        btnStop.PerformClick()
        ' The last three log lines must appear in this order.
        Assert.Equal({"Remove Interrupt!!", "Remove APC!!", "Remove Event!!"}, shown.Items.Cast(Of String)().Skip(shown.Items.Count - 3))
        Assert.True(btnActive.Enabled)
        SetInputs(0)
        ' Gives a callback that is still registered time to count the change made while stopped.
        Threading.Thread.Sleep(300)
        Activate()
        ' The count still reads 1 after a second Active, so the change made while stopped was not
        ' counted.
        Assert.False(WaitFor(Function() times.Text <> "1", 0.5))
    End Sub

End Class
