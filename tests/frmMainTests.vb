''' <summary>
''' Drives frmMain's average button through its input prompts by a helper that answers each prompt
''' from a timer and captures the final message box, then checks the reported average and the
''' no-numbers message.
''' </summary>
Public Class frmMainTests

    ' Clicks btnAverage on a shown frmMain while a timer on the same thread types each answer
    ' into the open InputBox; returns the message box's text and caption.
    Private Function Average(ByVal ParamArray answers() As String) As String()
        Dim form As New frmMain
        Dim shown As String() = Nothing
        Dim intAnswered As Integer = 0
        ' The prompts are modal, so PerformClick blocks, but their message loop still raises this
        ' timer's Tick.
        Dim answering As New Timer With {.Interval = 50}
        AddHandler answering.Tick,
            Sub()
                For Each open As Form In Application.OpenForms
                    ' Skipping the main form and hidden forms leaves only the open dialog.
                    If open Is form OrElse Not open.Visible Then Continue For
                    Dim message As FieldInfo = open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                    If message IsNot Nothing Then
                        shown = {CStr(message.GetValue(open)), open.Text}
                        open.Close()
                    Else
                        ' Too few answers for the prompts shown makes this index throw.
                        open.Controls.OfType(Of TextBox)().Single().Text = answers(intAnswered)
                        intAnswered += 1
                        open.AcceptButton.PerformClick()
                    End If
                    ' One dialog per tick, so each later prompt waits for the next tick.
                    Exit For
                Next
            End Sub
        form.Show()
        answering.Start()
        CType(form.Controls("btnAverage"), Button).PerformClick()
        answering.Dispose()
        form.Close()
        ' Fails if any answer went unused.
        Assert.Equal(answers.Length, intAnswered)
        Return shown
    End Function

    <Fact>
    Public Sub ShowsTheAverageOfTheNumbersBeforeMinusOne()
        ' 4, 6 and 11 sum to 21, and 21 / 3 = 7.
        Assert.Equal({"Average: 7", "Average"}, Average("4", "6", "11", "-1"))
        ' The empty answer ends input like -1, giving (4 + 6) / 2 = 5.
        Assert.Equal({"Average: 5", "Average"}, Average("4", "6", ""))
    End Sub

    <Fact>
    Public Sub SaysNoNumbersWereEnteredWhenMinusOneComesFirst()
        Assert.Equal({"No numbers were entered.", "No Numbers Were Entered"}, Average("-1"))
    End Sub
End Class
