' Drives the real TimeForm; a timer on the UI thread answers its input and message boxes.
Public Class TimeFormTests

    ' The input box prompts and message box captions, in the order they were shown.
    Private ReadOnly Seen As New List(Of String)

    ' Clicks Calculate with the answers typed into the input boxes in turn; returns TimeLabel's text.
    Private Function Calculate(ParamArray answers As String()) As String
        Dim pending As New Queue(Of String)(answers)
        Using form As New TimeForm(), tick As New Timer With {.Interval = 50}
            AddHandler tick.Tick,
                Sub()
                    Dim dialog = Application.OpenForms.OfType(Of Form)().LastOrDefault(Function(f) f.Visible AndAlso f IsNot form)
                    If dialog Is Nothing Then Return
                    Dim box = dialog.Controls.OfType(Of TextBox)().FirstOrDefault()
                    If box Is Nothing Then
                        Seen.Add("message: " & dialog.Text)
                        dialog.Close()
                    Else
                        Seen.Add(dialog.Controls.OfType(Of Label)().First().Text)
                        box.Text = pending.Dequeue()
                        CType(dialog.AcceptButton, Button).PerformClick()
                    End If
                End Sub
            form.Show()
            tick.Start()
            CType(form.Controls("CalculateButton"), Button).PerformClick()
            Return form.Controls("TimeLabel").Text
        End Using
    End Function

    <Fact>
    Public Sub MainShowsTheTimeWindowAndExitClosesIt()
        Dim shown As String = Nothing
        Using tick As New Timer With {.Interval = 50}
            AddHandler tick.Tick,
                Sub()
                    tick.Stop()
                    Dim window = Application.OpenForms.OfType(Of TimeForm)().Single()
                    shown = window.Text & ": " & window.Controls("TimeLabel").Text
                    CType(window.Controls("ExitButton"), Button).PerformClick()
                End Sub
            tick.Start()
            TimeForm.Main()
        End Using
        Assert.Equal("Time: Difference In Minutes:", shown)
    End Sub

    <Fact>
    Public Sub CalculateShowsTheFirstTimeLessTheSecondInMinutes()
        Assert.Equal("75", Calculate("2", "30", "1", "15"))
        Assert.Equal({"Enter the Hours:", "Enter the Minutes:", "Enter the Hours:", "Enter the Minutes:"}, Seen)
    End Sub

    <Fact>
    Public Sub NonNumericEntriesShowAMessage()
        ' Bad hours: a message, no minutes prompt, and that time counts as 0:00.
        Assert.Equal("-75", Calculate("x", "1", "15"))
        Assert.Equal({"Enter the Hours:", "message: Time time time", "Enter the Hours:", "Enter the Minutes:"}, Seen)
        Seen.Clear()
        ' Bad minutes: a message, and the hours given are kept.
        Assert.Equal("120", Calculate("2", "x", "0", "0"))
        Assert.Equal({"Enter the Hours:", "Enter the Minutes:", "message: TimeProject", "Enter the Hours:", "Enter the Minutes:"}, Seen)
    End Sub

End Class
