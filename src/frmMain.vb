Public Class frmMain

    Private Sub btnAverage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAverage.Click
        Dim dblNextNumber As Double = 0
        Dim intNumbersEntered As Integer = 0  ' initialize intNumbersEntered
        Dim dblTotal As Double = 0
        Dim strPrompt As String = "Enter a nonnegative number.  " &
                                  "Enter -1 to terminate entering numbers."
        ' Read before the loop, so an immediate -1 skips it entirely; an answer that isn't
        ' a number (Cancel, empty) ends the entry as -1 does.
        If Not Double.TryParse(InputBox(strPrompt, "Enter a number"), dblNextNumber) Then dblNextNumber = -1
        ' Tested before adding, so -1 never reaches the total or count.
        Do While dblNextNumber <> -1
            intNumbersEntered += 1  ' increment counter
            dblTotal += dblNextNumber
            If Not Double.TryParse(InputBox(strPrompt, "Enter a number"), dblNextNumber) Then dblNextNumber = -1
        Loop

        ' Guards the division by zero; e.g. entering 4, 6, -1 shows 10 / 2 = 5.
        If intNumbersEntered > 0 Then
            MessageBox.Show("Average: " & CStr(dblTotal / intNumbersEntered), "Average")
        Else
            MessageBox.Show("No numbers were entered.", "No Numbers Were Entered")
        End If

    End Sub
End Class
