''' <summary>
''' Tests Form1 with xUnit facts that drive its controls in code and check TextBoxTotal or whether
''' the form is disposed. ShownWith builds a shown form with the three input boxes filled.
''' FormClosedWhile hooks Application.Idle so that a call which runs its own message loop, such as
''' the program's entry point or a modal dialog, ends when the first open form that fits is closed.
''' The hook is removed even if the call throws.
''' </summary>
Public Class Form1Tests

    Private Shared Function ShownWith(principal As String, months As String, interest As String) As Form1
        Dim form As New Form1
        form.Show()
        form.TextBoxPrincipalAmount.Text = principal
        form.TextBoxNoOfMonths.Text = months
        form.TextBoxInterestPerMonth.Text = interest
        Return form
    End Function

    ''' <summary>
    ''' Runs an action that starts a message loop, and closes the first open form that fits once the
    ''' loop is idle; returns that form, or Nothing.
    ''' </summary>
    Private Shared Function FormClosedWhile(fits As Func(Of Form, Boolean), run As Action) As Form
        Dim closed As Form = Nothing
        Dim closeFirstFit As EventHandler = Sub(sender, e)
                                                For Each open As Form In Application.OpenForms
                                                    ' Checking closed first means only one form is ever
                                                    ' closed, even though Idle fires again while the
                                                    ' loop winds down.
                                                    If closed Is Nothing AndAlso fits(open) Then closed = open : open.Close() : Exit For
                                                Next
                                            End Sub
        AddHandler Application.Idle, closeFirstFit
        Try
            run()
        Finally
            RemoveHandler Application.Idle, closeFirstFit
        End Try
        Return closed
    End Function

    <Fact>
    Public Sub StartOpensForm1()
        ' Invoking the entry point blocks in the program's message loop until the idle handler
        ' closes its first open form.
        Dim opened = FormClosedWhile(Function(open) True, Sub() GetType(Form1).Assembly.EntryPoint.Invoke(Nothing, Nothing))
        Assert.IsType(Of Form1)(opened)
    End Sub

    <Fact>
    Public Sub CalculateButtonPutsTotal()
        Using form = ShownWith("1000", "12", "5")
            form.ButtonCalculate.PerformClick()
            ' The expected 1060 equals 1000 plus 12 times 5.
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
        ' There is no Using block here because clicking Close is expected to dispose the form.
        Dim form = ShownWith("", "", "")
        form.ButtonClose.PerformClick()
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub BlankFieldIsReportedAndLeavesTotal()
        Using form = ShownWith("1000", "", "5")
            ' The blank months box is expected to open a modal dialog, and PerformClick returns
            ' only once the idle handler closes it.
            Dim reported = FormClosedWhile(Function(open) open.Modal, Sub() form.ButtonCalculate.PerformClick())
            Assert.NotNull(reported)
            Assert.Equal("", form.TextBoxTotal.Text)
        End Using
    End Sub

End Class
