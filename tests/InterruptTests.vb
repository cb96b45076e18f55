''' <summary>003_Interrupt: rising and falling edges counted per channel until Stop.</summary>
Public Class InterruptTests
    Implements IDisposable

    Private ReadOnly form As New Interrupt.Form1()
    Private ReadOnly btnActive, btnStop, btnExit As Button

    Public Sub New()
        StartCard(1)
        btnActive = Find(Of Button)(form, "btnActive")
        btnStop = Find(Of Button)(form, "btnStop")
        btnExit = Find(Of Button)(form, "btnExit")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
    End Sub

    Private Function Counts(ByVal prefix As String) As String()
        Return Enumerable.Range(0, 8).Select(Function(i) Find(Of TextBox)(form, prefix & i).Text.Trim()).ToArray()
    End Function

    ''' <summary>Runs while Active's wait loop does: each edge is counted before the next.</summary>
    Private Iterator Function Edges() As IEnumerable(Of Func(Of Boolean))
        Try
            SetInputs(1)
            Yield Function() Counts("txbHigh")(0) = "1"
            SetInputs(0)
            Yield Function() Counts("txbLow")(0) = "1"
            SetInputs(6)
            Yield Function() Counts("txbHigh")(2) = "1"
        Finally
            btnStop.PerformClick()
        End Try
    End Function

    ''' <summary>One edge, then the window is closed, as its title bar's close button does.</summary>
    Private Iterator Function EdgeThenClose() As IEnumerable(Of Func(Of Boolean))
        SetInputs(1)
        Yield Function() Counts("txbHigh")(0) = "1"
        form.Close()
    End Function

    <Fact>
    Public Sub EdgesCountPerChannelUntilStop()
        form.Show()
        Assert.Equal({"Enable all DI/DO"}, Answering(AddressOf btnActive.PerformClick, Edges()))
        Assert.Equal({"1", "1", "1", "0", "0", "0", "0", "0"}, Counts("txbHigh"))
        Assert.Equal({"1", "0", "0", "0", "0", "0", "0", "0"}, Counts("txbLow"))
        Assert.True(btnActive.Enabled And btnExit.Enabled)
        Assert.False(btnStop.Enabled)
    End Sub

    <Fact>
    Public Sub ClosingTheWindowWhileActiveEndsTheWaitLoop()
        form.Show()
        Answering(AddressOf btnActive.PerformClick, EdgeThenClose()) ' returns once Active's loop ends
        Assert.True(btnExit.Enabled And Not btnStop.Enabled)
    End Sub

End Class
