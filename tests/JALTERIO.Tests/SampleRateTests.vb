''' <summary>
''' Drives the Sample Rate Setup window as a user would: the form is shown, boxes get focus and
''' text, options are checked and lists picked, and the test reads what the window shows.
''' </summary>
Public Class SampleRateTests

    ''' <summary>
    ''' Show runs the form's Load handling and makes its controls focusable, and DoEvents lets
    ''' queued messages settle before any test reads a box; callers dispose the form through Using.
    ''' </summary>
    Private Shared Function Open() As frmSampleRate
        Dim form As New frmSampleRate
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ' Samples, bite size, seconds and preset, as the window shows them.
    Private Shared Function Plan(ByVal form As frmSampleRate) As String
        ' The four parts are joined with single spaces, so "200 1.500 12960 015,000" reads as 200
        ' samples, a 1.500 bite, 12960 seconds and preset 015,000.
        Return form.lblNumberOfSamples.Text & " " & form.txtBiteSize.Text & " " &
            form.lblSecondsBetweenSamples.Text & " " & form.lblPresetBetweenSamples.Text
    End Function

    ' Raises KeyPress through the control's own event; True when the key was dropped.
    Private Shared Function Press(ByVal box As Control, ByVal key As Char) As Boolean
        Dim args As New KeyPressEventArgs(key)
        ' OnKeyPress is protected, so reflection calls it on the control itself; that raises
        ' KeyPress and runs the form's handlers, which may set Handled on the same args object
        ' read below.
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(box, New Object() {args})
        Return args.Handled
    End Function

    <Fact>
    Public Sub StartShowsTheDefaultPlan()
        Using form = Open()
            Assert.Equal("Sample Rate Setup", form.Text)
            Assert.Equal("300 cc", form.lstCylinderSize.Text)
            ' The default plan fits 300 cc over 200 samples, 300 / 200 = 1.500, and 12960 s × 200
            ' = 2,592,000 s, which is 30 days.
            Assert.Equal("200 1.500 12960 015,000", Plan(form))
        End Using
    End Sub

    <Fact>
    Public Sub TimeBasedHidesTheFlowInputAndShowsTheSecondsAsATime()
        Using form = Open()
            form.optVolts.Checked = True
            form.lstRate.SelectedIndex = 3
            form.txtAverageFlow.Text = "100"
            form.optTimeBased.Checked = True
            Assert.False(form.fraFlowInput.Visible)
            Assert.False(form.lstRate.Visible)
            Assert.False(form.lblPer.Visible)
            ' Time-based shows the preset as hh:mm:ss rather than a count, and 12960 s is 3 h 36
            ' min; the volts and rate settings made before the switch must not change it.
            Assert.Equal("03:36:00", form.lblPresetBetweenSamples.Text)
            form.optFlowBased.Checked = True
            Assert.True(form.fraFlowInput.Visible)
            Assert.True(form.lstRate.Visible)
            Assert.True(form.lblPer.Visible)
        End Using
    End Sub

    ''' <summary>
    ''' In the first row 100 over 0.05 gives 2000 samples, and 86400 / 2000 = 43.2 s is shown as 43.
    ''' In the last row 30 × 100 / 1 = 3000 samples, and 2,592,000 / 3000 = 864 s, which is
    ''' 00:14:24.
    ''' </summary>
    <Theory>
    <InlineData("1", "100", "0.05", "43", "00:00:43")>
    <InlineData("1", "1440", "1", "60", "00:01:00")>
    <InlineData("1", "24", "1", "3600", "01:00:00")>
    <InlineData("30", "100", "1", "864", "00:14:24")>
    Public Sub TimeBasedPresetCarriesSecondsMinutesAndHours(ByVal days As String, ByVal daily As String, ByVal volume As String, ByVal seconds As String, ByVal preset As String)
        Using form = Open()
            form.optTimeBased.Checked = True
            form.txtDaysInPeriod.Text = days
            form.txtAverageDailyFlow.Text = daily
            form.txtVolumeBetweenSamples.Text = volume
            Assert.Equal(seconds, form.lblSecondsBetweenSamples.Text)
            Assert.Equal(preset, form.lblPresetBetweenSamples.Text)
        End Using
    End Sub

    <Fact>
    Public Sub FlowInputSignalPicksItsPanelAndPreset()
        Using form = Open()
            Assert.True(form.fraPulseScale.Visible)
            Assert.False(form.fraVoltsScale.Visible)
            Assert.False(form.lstRate.Visible)
            ' With the default pulse input the preset is shown as a count with a thousands comma
            ' and leading zeros.
            Assert.Equal("015,000", form.lblPresetBetweenSamples.Text)

            form.optVolts.Checked = True
            Assert.False(form.fraPulseScale.Visible)
            Assert.True(form.fraVoltsScale.Visible)
            Assert.True(form.chkSquareRoot.Visible)
            Assert.True(form.lstRate.Visible)
            Assert.False(form.lblResistor.Visible)
            Assert.Equal("1 Volt (0%) =", form.lblLowFlow.Text)
            Assert.Equal("5 Volts (100%) =", form.lblHighFlow.Text)
            form.lstRate.SelectedIndex = 3
            form.txtAverageFlow.Text = "100"
            form.txtScaleHigh.Text = "200"
            ' Only the preset follows the flow and scale; the seconds stay at 12960 because the
            ' period, daily flow and sample volume are unchanged.
            Assert.Equal("12960", form.lblSecondsBetweenSamples.Text)
            Assert.Equal("648,000", form.lblPresetBetweenSamples.Text)

            form.optCurrent.Checked = True
            Assert.Equal("4 mA (0%) =", form.lblLowFlow.Text)
            Assert.Equal("20 mA (100%) =", form.lblHighFlow.Text)
            Assert.True(form.lblResistor.Visible)

            form.optPulses.Checked = True
            Assert.True(form.fraPulseScale.Visible)
            Assert.False(form.fraVoltsScale.Visible)
            Assert.False(form.lblResistor.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub UnitsRelabelAndPerRescalesTheDailyFlow()
        Using form = Open()
            form.lstUnits.SelectedIndex = 2
            Assert.Equal("Barrels", form.lblUnits.Text)
            Assert.Equal("Barrels", form.lblUnitsPulse.Text)
            Assert.Equal("Barrels", form.lblUnitsDailyFlow.Text)
            Assert.Equal("Barrels / Hour", form.lblUnitsAvgFlow.Text)
            form.optVolts.Checked = True
            ' With volts, the daily box is worked out from the per-rate flow, and 1200 per day
            ' equals 50 per hour.
            Assert.Equal("1200", form.txtAverageDailyFlow.Text)
            form.lstRate.SelectedIndex = 1
            Assert.Equal("Barrels / Minute", form.lblUnitsVoltsLow.Text)
            Assert.Equal("Barrels / Minute", form.lblUnitsVoltsHigh.Text)
            ' Per Minute keeps the per-rate number and scales the daily value from it, so 50 ×
            ' 1440 = 72000.
            Assert.Equal("72000", form.txtAverageDailyFlow.Text)
        End Using
    End Sub

    <Fact>
    Public Sub DailyAndPerRateFlowFollowEachOther()
        Using form = Open()
            form.optVolts.Checked = True
            form.txtAverageFlow.Focus()
            form.txtAverageFlow.Text = "4.167"
            ' The daily value follows the per-rate box only while that box has focus; 4.167 × 24 =
            ' 100.008.
            Assert.Equal("100.008", form.txtAverageDailyFlow.Text)
            form.txtAverageDailyFlow.Focus()
            form.txtAverageDailyFlow.Text = "100"
            ' Going the other way, 100 / 24 is shown to three places as 4.167, so converting back
            ' and forth need not return the first number.
            Assert.Equal("4.167", form.txtAverageFlow.Text)
        End Using
    End Sub

    ''' <summary>
    ''' The rows are per second, minute and day. 100 / 86400 is shown as .001, without a leading
    ''' zero, 100 / 1440 as .069, and 2 × 86400 = 172800.
    ''' </summary>
    <Theory>
    <InlineData(0, ".001", "172800")>
    <InlineData(1, ".069", "2880")>
    <InlineData(3, "100", "2")>
    Public Sub EachRateKeepsDailyAndPerRateFlowTogether(ByVal rate As Integer, ByVal fromDaily As String, ByVal dailyFromTwo As String)
        Using form = Open()
            form.optVolts.Checked = True
            form.txtAverageDailyFlow.Focus()
            form.lstRate.SelectedIndex = rate
            form.txtAverageDailyFlow.Text = "100"
            Assert.Equal(fromDaily, form.txtAverageFlow.Text)
            form.txtAverageFlow.Focus()
            form.txtAverageFlow.Text = "2"
            Assert.Equal(dailyFromTwo, form.txtAverageDailyFlow.Text)
        End Using
    End Sub

    <Theory>
    <InlineData("10", "110", "35", "25")>
    <InlineData("100", "100", "50", "NaN")>
    Public Sub PercentOfScale(ByVal low As String, ByVal high As String, ByVal flow As String, ByVal percent As String)
        Using form = Open()
            form.optVolts.Checked = True
            form.txtScaleLow.Text = low
            form.txtScaleHigh.Text = high
            form.txtAverageFlow.Text = flow
            ' The percent is (flow − low) / (high − low) × 100, so (35 − 10) / 100 gives 25. Equal
            ' ends give 0 / 0, which is shown as NaN.
            Assert.Equal(percent, form.lblPercentFlow.Text)
        End Using
    End Sub

    <Fact>
    Public Sub EightyPercentFillTakesFourFifthsOfTheCylinder()
        Using form = Open()
            form.chk80Percent.Checked = True
            ' The 80% option fills only 240 of the 300 cc, and 240 / 200 = 1.200, while the other
            ' parts of the plan stay the same.
            Assert.Equal("200 1.200 12960 015,000", Plan(form))
        End Using
    End Sub

    <Theory>
    <InlineData(0, "0.500")>
    <InlineData(1, "1.000")>
    <InlineData(2, "1.500")>
    <InlineData(3, "3.000")>
    <InlineData(4, "5.000")>
    <InlineData(5, "10.000")>
    <InlineData(6, "56.775")>
    <InlineData(7, "113.550")>
    <InlineData(8, "189.250")>
    <InlineData(9, "264.950")>
    Public Sub EachCylinderSizeGivesItsBiteOverAHundredSamples(ByVal size As Integer, ByVal bite As String)
        Using form = Open()
            form.txtVolumeBetweenSamples.Text = "30"
            ' Volume 30 sets 3000 / 30 = 100 samples, so each bite is the chosen cylinder's volume
            ' divided by 100.
            form.lstCylinderSize.SelectedIndex = size
            Assert.Equal("100", form.lblNumberOfSamples.Text)
            Assert.Equal(bite, form.txtBiteSize.Text)
        End Using
    End Sub

    <Fact>
    Public Sub VolumeBetweenSamplesDrivesThePlan()
        Using form = Open()
            form.txtVolumeBetweenSamples.Text = "10"
            Assert.Equal("300 1.000 8640 010,000", Plan(form))
        End Using
    End Sub

    <Fact>
    Public Sub BiteSizeDrivesThePlanOnlyWhileItHasFocus()
        Using form = Open()
            form.txtBiteSize.Text = "0.1"
            ' Without focus the typed bite is recomputed back from the cylinder and sample count.
            Assert.Equal("1.500", form.txtBiteSize.Text)
            form.txtBiteSize.Focus()
            form.txtBiteSize.Text = "0.1"
            ' With focus the bite drives the plan backwards: 300 / 0.1 = 3000 samples, 3000 / 3000
            ' = 1 per sample, and 2,592,000 / 3000 = 864 s.
            Assert.Equal("3000", form.lblNumberOfSamples.Text)
            Assert.Equal("1", form.txtVolumeBetweenSamples.Text)
            Assert.Equal("864", form.lblSecondsBetweenSamples.Text)
        End Using
    End Sub

    <Theory>
    <InlineData(False, "optFlowBased lstUnits chkLatchedESD optPulses txtPulseScale lstPulseTrigger lstCylinderSize chk80Percent txtDaysInPeriod txtAverageDailyFlow txtVolumeBetweenSamples txtBiteSize cmdCancel")>
    <InlineData(True, "optFlowBased lstUnits lstRate chkLatchedESD optVolts chkSquareRoot txtScaleLow txtScaleHigh txtAverageFlow lstCylinderSize chk80Percent txtDaysInPeriod txtAverageDailyFlow txtVolumeBetweenSamples txtBiteSize cmdCancel")>
    Public Sub EnterMovesThroughTheFields(ByVal volts As Boolean, ByVal order As String)
        Using form = Open()
            form.optVolts.Checked = volts
            form.optFlowBased.Focus()
            Dim visited = form.ActiveControl.Name
            ' Enter moves focus to the next visible field and reports the key as handled. The loop
            ' stops at cmdCancel, or at any Enter that was not handled, so it cannot spin forever.
            ' Which fields appear depends on the signal type.
            While form.ActiveControl IsNot form.cmdCancel AndAlso Press(form.ActiveControl, ChrW(13))
                visited &= " " & form.ActiveControl.Name
            End While
            Assert.Equal(order, visited)
        End Using
    End Sub

    ''' <summary>
    ''' The rule is per box: a point is dropped only when the text already holds one, and backspace
    ''' is let through.
    ''' </summary>
    <Theory>
    <InlineData("1", "5"c, False)>
    <InlineData("1", "a"c, True)>
    <InlineData("1", "."c, False)>
    <InlineData("1.5", "."c, True)>
    <InlineData("1", ChrW(8), False)>
    Public Sub NumericBoxesDropAllButDigitsBackspaceAndOnePoint(ByVal text As String, ByVal key As Char, ByVal dropped As Boolean)
        Using form = Open()
            form.txtVolumeBetweenSamples.Text = text
            Assert.Equal(dropped, Press(form.txtVolumeBetweenSamples, key))
        End Using
    End Sub

    <Fact>
    Public Sub SaveAndCancelHideTheWindow()
        For Each button In {"cmdSave", "cmdCancel"}
            Using form = Open()
                ' Controls(button) finds the button by name among the form's direct children.
                CType(form.Controls(button), Button).PerformClick()
                Assert.False(form.Visible)
            End Using
        Next
    End Sub

    <Fact>
    Public Sub ZeroOrEmptyDivisorsShowWhatTheDivisionGives()
        Using form = Open()
            form.txtVolumeBetweenSamples.Text = ""
            ' An empty volume divides by zero, giving Infinity samples, a zero bite and zero
            ' seconds; nothing guards the division.
            Assert.Equal("Infinity 0.000 0 000,000", Plan(form))
            form.txtVolumeBetweenSamples.Text = "15"
            form.txtPulseScale.Text = "0"
            ' A zero pulse scale makes the preset divide by zero as well.
            Assert.Equal("Infinity", form.lblPresetBetweenSamples.Text)
            form.optTimeBased.Checked = True
            form.txtDaysInPeriod.Text = ""
            ' An empty period gives zero seconds over zero samples, so 0 / 0 shows as NaN.
            Assert.Equal("NaN", form.lblSecondsBetweenSamples.Text)
            form.txtBiteSize.Focus()
            form.txtBiteSize.Text = "0"
            ' A zero bite typed with focus gives 300 / 0 samples.
            Assert.Equal("Infinity", form.lblNumberOfSamples.Text)
        End Using
    End Sub
End Class
