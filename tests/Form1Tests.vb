Public Class Form1Tests

    Private Shared Function ShownWith(principal As String, months As String, interest As String) As Form1
        Dim form As New Form1
        form.Show()
        form.TextBoxPrincipalAmount.Text = principal
        form.TextBoxNoOfMonths.Text = months
        form.TextBoxInterestPerMonth.Text = interest
        Return form
    End Function

    <Fact>
    Public Sub StartOpensForm1()
        Dim opened As Form = Nothing
        Dim closeFirstForm As EventHandler = Sub(sender, e)
                                                 If opened Is Nothing AndAlso Application.OpenForms.Count > 0 Then
                                                     opened = Application.OpenForms(0)
                                                     opened.Close()
                                                 End If
                                             End Sub
        AddHandler Application.Idle, closeFirstForm
        Try
            GetType(Form1).Assembly.EntryPoint.Invoke(Nothing, Nothing)
        Finally
            RemoveHandler Application.Idle, closeFirstForm
        End Try
        Assert.IsType(Of Form1)(opened)
    End Sub

    <Fact>
    Public Sub CalculateButtonPutsTotal()
        Using form = ShownWith("1000", "12", "5")
            form.ButtonCalculate.PerformClick()
            Assert.Equal("1060", form.TextBoxTotal.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CalculateMenuItemPutsTotal()
        Using form = ShownWith("250", "3", "10")
            form.MenuItem2.PerformClick()
            Assert.Equal("280", form.TextBoxTotal.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CloseButtonClosesWindow()
        Dim form = ShownWith("", "", "")
        form.ButtonClose.PerformClick()
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub BlankFieldIsReportedAndLeavesTotal()
        Dim reported As Form = Nothing
        Dim closeMessage As EventHandler = Sub(sender, e)
                                               For Each open As Form In Application.OpenForms
                                                   If open.Modal Then reported = open : open.Close() : Exit For
                                               Next
                                           End Sub
        AddHandler Application.Idle, closeMessage
        Try
            Using form = ShownWith("1000", "", "5")
                form.ButtonCalculate.PerformClick()
                Assert.NotNull(reported)
                Assert.Equal("", form.TextBoxTotal.Text)
            End Using
        Finally
            RemoveHandler Application.Idle, closeMessage
        End Try
    End Sub

End Class
