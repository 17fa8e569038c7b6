Module modMain
    ' The sample values that frmSampleRate.FindBiteSize works out; they outlive each call.
    Public BottleSize As Double
    Public DaysInPeriod As Double
    Public AvgFlow As Double
    Public SampleVolume As Double
    Public SampleCount As Double
    Public Preset As Double
    Public SecondsBetween As Double
    Public BiteSize As Double

    Public Sub Main()
        ' Save and Cancel hide the form, which ends ShowDialog and so the program.
        Dim SampleRateForm As New frmSampleRate
        SampleRateForm.ShowDialog()
    End Sub
End Module
