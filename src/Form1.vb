Public Class Form1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub ButtonCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCalculate.Click
        Calculate()
    End Sub

    ''' <summary>
    ''' Shared by the button and the menu item so both give the same total.
    ''' </summary>
    Private Sub Calculate()
        Dim Total As Double

        ' Multiplication binds first: 1000, 12, 5 gives 1060. CDbl throws on blank or non-numeric
        ' text, which is reported and leaves Total as it was.
        Try
            Total = CDbl(TextBoxPrincipalAmount.Text) + CDbl(TextBoxNoOfMonths.Text) * CDbl(TextBoxInterestPerMonth.Text)
        Catch ex As InvalidCastException
            MsgBox("Principal Amount, No of Months and Interest / Month must each be a number.", MsgBoxStyle.Exclamation)
            Exit Sub
        End Try
        TextBoxTotal.Text = CStr(Total)
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Calculate()
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub
End Class
