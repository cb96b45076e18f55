''' <summary>With no card found, 001 says so and 002 and 003 refuse Active.</summary>
Public Class NoCardTests

    Public Sub New()
        ' Every test in this class runs with no boards found.
        StartCard(0)
    End Sub

    <Fact>
    Public Sub DIOSaysCardNotFound()
        Using form As New DIO.Form1()
            ' Showing the form raises only this one box.
            Assert.Equal({"Card not found!"}, Answering(AddressOf form.Show))
            Assert.Equal("EMPTY", Find(Of Label)(form, "lblTotalboard").Text)
        End Using
    End Sub

    <Theory>
    <InlineData(GetType(EventAPC.Form1))>
    <InlineData(GetType(Interrupt.Form1))>
    Public Sub ActiveIsRefused(ByVal program As Type)
        ' The theory runs once for each program's form type.
        Using form = DirectCast(Activator.CreateInstance(program), Form)
            Dim btnActive = Find(Of Button)(form, "btnActive")
            form.Show()
            Assert.Equal({"Invalid board number, Pls retry!!"}, Answering(AddressOf btnActive.PerformClick))
            ' After the refusal, Active stays enabled so it can be tried again.
            Assert.True(btnActive.Enabled)
        End Using
    End Sub

End Class
