' Asks the user for two times through input boxes when Calculate is clicked, and shows how many
' minutes the first is after the second in TimeLabel. CalculateButton_Click drives the flow:
' InputTime fills hours and minutes by reference, then TimeDifferenceInMins turns both times into
' total minutes through MinutesIn and subtracts them. Main runs the form as the application.
Option Explicit

Public Class TimeForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Shared Sub Main()
        System.Windows.Forms.Application.Run(New TimeForm())
    End Sub

    ''' <summary>
    ''' The result is negative when the second time is later, e.g. 1:30 and 2:00 give 90 - 120 =
    ''' -30.
    ''' </summary>
    Private Function TimeDifferenceInMins(ByVal intHours As Integer, ByVal intMinutes As Integer, ByVal intHours2 As Integer, ByVal intMinutes2 As Integer) As Integer
        Dim MinIn1, MinIn2 As Integer
        MinIn1 = MinutesIn(intHours, intMinutes)
        MinIn2 = MinutesIn(intHours2, intMinutes2)

        TimeDifferenceInMins = MinIn1 - MinIn2


    End Function

    ''' <summary>
    ''' Non-numeric hours skip the minutes prompt, and a rejected entry leaves that argument as the
    ''' caller passed it, which is 0 from CalculateButton_Click.
    ''' </summary>
    Private Sub InputTime(ByRef intHours As Integer, ByRef intMinutes As Integer)
        Dim strInput As String

        strInput = InputBox("Enter the Hours:")
        If IsNumeric(strInput) Then
            intHours = CInt(strInput)

            strInput = InputBox("Enter the Minutes:")
            If IsNumeric(strInput) Then
                intMinutes = CInt(strInput)

            Else

                MsgBox("Minutes must be a number", vbInformation)

            End If
        Else
            MsgBox("Hours must be a number", vbInformation, "Time time time")



        End If

    End Sub

    ''' <summary>
    ''' For example, 2 hours 15 minutes gives 135; an Integer overflow is reported by message box
    ''' and the function returns 0.
    ''' </summary>
    Private Function MinutesIn(ByVal intHours As Integer, ByVal intMinutes As Integer) As Integer

        Try
            MinutesIn = intHours * 60 + intMinutes
            Exit Function
        Catch exceptionObject As Exception
            MsgBox("An Error Has Occurred: " & exceptionObject.Message, vbInformation, "Time time time")
        End Try

        Try
            MinutesIn = intHours * 60 + intMinutes
        Catch exceptionObject As Exception
            MsgBox("An Error Has Occurred: " & exceptionObject.Message, vbInformation, "Time time time")
        End Try

    End Function

    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Close()
    End Sub


    Private Sub CalculateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculateButton.Click

        Dim intHour1, intHour2 As Integer
        Dim intMin1, intMin2 As Integer
        Dim intDifference As Integer


        ' Both times are always prompted, even when the first entry was rejected.
        InputTime(intHour1, intMin1)
        InputTime(intHour2, intMin2)

        intDifference = TimeDifferenceInMins(intHour1, intMin1, intHour2, intMin2)
        TimeLabel.Text = CStr(intDifference)

    End Sub

End Class
