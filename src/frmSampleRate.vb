''' <summary>
''' Sets up sampling for a flow sampler: it turns a flow, a container size and a sampling period
''' into a sample count, the volume or time between samples, a bite size and a preset, and
''' recomputes them as the user edits. Most change handlers call FindBiteSize. The scale and
''' average-flow handlers call FindPercentFlow first, so its percentage label is current when
''' FindBiteSize reads it. Two focus flags record whether the user is editing daily flow or bite
''' size, and that decides which value is derived from which. FindBiteSize writes back into text
''' boxes whose TextChanged handlers call it again, so the work repeats until the written text stops
''' changing, while KeyPress handlers filter numeric input and move focus along a fixed chain on
''' Enter.
''' </summary>
Public Class frmSampleRate
    ''' <summary>
    ''' Holds True, stored as -1 in an Integer, while txtAverageDailyFlow has focus; FindBiteSize
    ''' then derives the per-rate average flow from the daily flow instead of the reverse.
    ''' </summary>
    Dim AverageDailyActive As Integer
    ''' <summary>
    ''' Nonzero while txtBiteSize has focus; FindBiteSize then treats bite size as the input and
    ''' derives the volume between samples, otherwise it derives bite size from that volume.
    ''' </summary>
    Dim BiteSizeActive As Integer

    Private Sub cmdSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSave.Click
        ' Hiding rather than closing keeps the form instance and all its control values in place;
        ' Save and Cancel both do only this, so nothing on this form tells them apart.
        Me.Hide()
    End Sub

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Hide()
    End Sub

    'UPGRADE_WARNING: Event optFlowBased.CheckedChanged may fire when form is initialized.
    Private Sub optFlowBased_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optFlowBased.CheckedChanged
        ' Flow-based sampling shows the flow input frame; the per-rate list and its label appear
        ' only for analog signals, since with pulses the rate box is never shown.
        If optFlowBased.Checked Then
            fraFlowInput.Visible = True
            If optPulses.Checked Then
                lstRate.Visible = False
                lblPer.Visible = False
            Else
                lstRate.Visible = True
                lblPer.Visible = True
            End If
        Else
            fraFlowInput.Visible = False
            lstRate.Visible = False
            lblPer.Visible = False
        End If
        ' Visibility and mode choices decide which branches FindBiteSize takes, so results are
        ' recomputed at once.
        FindBiteSize()
    End Sub

    'UPGRADE_WARNING: Event optTimeBased.CheckedChanged may fire when form is initialized.
    Private Sub optTimeBased_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optTimeBased.CheckedChanged
        ' Mirrors optFlowBased_CheckedChanged; when the choice flips both handlers run and write
        ' the same visibility, so the end state does not depend on which fires first.
        If optTimeBased.Checked Then
            fraFlowInput.Visible = False
            lstRate.Visible = False
            lblPer.Visible = False
        Else
            fraFlowInput.Visible = True
            If optPulses.Checked Then
                lstRate.Visible = False
                lblPer.Visible = False
            Else
                lstRate.Visible = True
                lblPer.Visible = True
            End If
        End If
        FindBiteSize()
    End Sub

    'UPGRADE_WARNING: Event optPulses.CheckedChanged may fire when form is initialized.
    Private Sub optPulses_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optPulses.CheckedChanged
        ' Pulse input hides the analog scale frame, the resistor label and the square-root option,
        ' and moves the pulse frame to Top 16, the spot the analog frame also uses, so the two
        ' swap in place.
        If optPulses.Checked Then
            lstRate.Visible = False
            lblPer.Visible = False
            fraVoltsScale.Visible = False
            fraPulseScale.Visible = True
            fraPulseScale.Top = 16
            lblResistor.Visible = False
            chkSquareRoot.Visible = False
        Else
            ' Leaving pulses only restores the rate list; the analog scale frame is shown again by
            ' the optVolts or optCurrent handler when one of those becomes checked.
            lstRate.Visible = optFlowBased.Checked
            lblPer.Visible = optFlowBased.Checked
        End If
        FindBiteSize()
    End Sub

    'UPGRADE_WARNING: Event optVolts.CheckedChanged may fire when form is initialized.
    Private Sub optVolts_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optVolts.CheckedChanged
        ' Voltage input uses the shared analog scale frame, relabelled for a 1 to 5 volt span;
        ' unlike the mode handlers, this one and optCurrent's do not call FindBiteSize.
        If optVolts.Checked Then
            fraPulseScale.Visible = False
            fraVoltsScale.Visible = True
            fraVoltsScale.Top = 16
            lblLowFlow.Text = "1 Volt (0%) ="
            lblHighFlow.Text = "5 Volts (100%) ="
            lblResistor.Visible = False
        End If
        ' This part runs whether optVolts became checked or unchecked, keeping the rate list and
        ' square-root option in step with the pulse and flow-based choices.
        If optPulses.Checked Then
            lstRate.Visible = False
            lblPer.Visible = False
        Else
            lstRate.Visible = optFlowBased.Checked
            lblPer.Visible = optFlowBased.Checked
            chkSquareRoot.Visible = True
        End If
    End Sub

    'UPGRADE_WARNING: Event optCurrent.CheckedChanged may fire when form is initialized.
    Private Sub optCurrent_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optCurrent.CheckedChanged
        ' Same layout as optVolts_CheckedChanged but labelled for a 4 to 20 mA span, and only here
        ' is lblResistor shown.
        If optCurrent.Checked Then
            fraPulseScale.Visible = False
            fraVoltsScale.Visible = True
            fraVoltsScale.Top = 16
            lblLowFlow.Text = "4 mA (0%) ="
            lblHighFlow.Text = "20 mA (100%) ="
            lblResistor.Visible = True
        End If
        If optPulses.Checked Then
            lstRate.Visible = False
            lblPer.Visible = False
        Else
            lstRate.Visible = optFlowBased.Checked
            lblPer.Visible = optFlowBased.Checked
            chkSquareRoot.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Recomputes every sampling result from the form: it keeps average and daily flow in step,
    ''' picks the container size, derives the sample count from either the bite size or the volume
    ''' between samples, and then sets the preset. The preset is shown as hours, minutes and seconds
    ''' for time-based sampling and as a count otherwise.
    ''' </summary>
    Public Sub FindBiteSize()
        Dim vHour As Integer
        Dim vMin As Integer


        'AverageFlow and AverageDailyFlow must track so changing either
        'will change the other to match 
        If AverageDailyActive = -1 Then
            ' Flows are converted only for flow-based analog sampling; in pulse or time-based mode
            ' the two boxes keep what was typed.
            If optFlowBased.Checked = True And optPulses.Checked = False Then
                Select Case lstRate.Text
                    Case "Second"
                        txtAverageFlow.Text = Format(Val(txtAverageDailyFlow.Text) / (24 * 60 * 60), "########.###")
                    Case "Minute"
                        txtAverageFlow.Text = Format(Val(txtAverageDailyFlow.Text) / (24 * 60), "########.###")
                    Case "Hour"
                        txtAverageFlow.Text = Format(Val(txtAverageDailyFlow.Text) / 24, "########.###")
                    Case "Day"
                        txtAverageFlow.Text = Format(Val(txtAverageDailyFlow.Text), "#########.###")
                End Select
            End If
        ElseIf optFlowBased.Checked = True And optPulses.Checked = False Then
            Select Case lstRate.Text
                Case "Second"
                    txtAverageDailyFlow.Text = Val(txtAverageFlow.Text) * (24 * 60 * 60)
                Case "Minute"
                    txtAverageDailyFlow.Text = Val(txtAverageFlow.Text) * (24 * 60)
                Case "Hour"
                    txtAverageDailyFlow.Text = Val(txtAverageFlow.Text) * 24
                Case "Day"
                    txtAverageDailyFlow.Text = txtAverageFlow.Text
            End Select
        End If

        ' The list index picks the container size; an index outside 0 to 9, such as -1 with
        ' nothing selected, leaves BottleSize as it was. E.g. index 7 gives 3 * 3785 = 11355.
        Select Case lstCylinderSize.SelectedIndex
            Case 0
                BottleSize = 50
            Case 1
                BottleSize = 100
            Case 2
                BottleSize = 150
            Case 3
                BottleSize = 300
            Case 4
                BottleSize = 500
            Case 5
                BottleSize = 1000
            Case 6
                BottleSize = 1.5 * 3785
            Case 7
                BottleSize = 3 * 3785
            Case 8
                BottleSize = 5 * 3785
            Case 9
                BottleSize = 7 * 3785
        End Select


        ' Calculate 80% of cylinder size
        If chk80Percent.Checked Then
            BottleSize = BottleSize * 0.8
        End If

        ' Val reads the leading number of each text and yields 0 for empty or non-numeric text.
        DaysInPeriod = Val(txtDaysInPeriod.Text)
        AvgFlow = Val(txtAverageDailyFlow.Text)
        SampleVolume = Val(txtVolumeBetweenSamples.Text)
        SampleCount = Val(lblNumberOfSamples.Text)
        Preset = Val(lblPresetBetweenSamples.Text)
        SecondsBetween = Val(lblSecondsBetweenSamples.Text)
        BiteSize = Val(txtBiteSize.Text)

        ' Bite-size-driven example: container 120 and bite 12 give 10 samples; a daily flow of
        ' 1000 over 1 day gives 100 between samples and 86400 / 10 = 8640 seconds apart. Writing
        ' the volume box calls this method again through its TextChanged handler.
        If BiteSizeActive Then
            SampleCount = BottleSize / BiteSize
            SampleVolume = AvgFlow * DaysInPeriod / SampleCount
            SecondsBetween = DaysInPeriod * 24 * 60 * 60 / SampleCount
            txtVolumeBetweenSamples.Text = Format(SampleVolume, "########.###")
        Else
            ' Volume-driven, the same numbers reversed: 1000 * 1 / 100 = 10 samples, so the bite
            ' is 120 / 10 = 12.000. Writing txtBiteSize re-enters, and with the flag still unset
            ' this branch repeats with the same text.
            SampleCount = AvgFlow * DaysInPeriod / SampleVolume
            BiteSize = BottleSize / SampleCount
            SecondsBetween = DaysInPeriod * 24 * 60 * 60 / SampleCount
            txtBiteSize.Text = Format(BiteSize, "0.000")
        End If

        ' Rounding to whole numbers is for display only; the preset below uses the unrounded
        ' values.
        lblNumberOfSamples.Text = Format(SampleCount, "######0")
        lblSecondsBetweenSamples.Text = Format(SecondsBetween, "######0")

        ' Time-based: the preset is the sample interval split into hours, minutes and leftover
        ' seconds, each shown as two digits; e.g. 8640 seconds gives 2 hours (7200), leaving 1440,
        ' which gives 24 minutes and 0 seconds.
        If optTimeBased.Checked = True Then
            Preset = SecondsBetween
            ' Change Period between samples into Hours, Minutes, Seconds
            vHour = 0
            vMin = 0
            If Preset >= (60 * 60) Then
                vHour = Int(Preset / (60 * 60))
                Preset = Preset - (vHour * 60 * 60)
            End If
            If Preset >= 60 Then
                vMin = Int(Preset / 60)
                Preset = Preset - (vMin * 60)
            End If
            lblPresetBetweenSamples.Text = Format(vHour, "00:") & Format(vMin, "00:") & Format(Preset, "00")
        Else
            ' Pulses: the preset is the volume between samples divided by txtPulseScale, e.g. 1000
            ' * 1 / 10 samples = 100 at a scale of 10 gives 10. Analog flow-based: the seconds
            ' between samples times the lblPercentFlow value set by FindPercentFlow.
            If optPulses.Checked = True Then
                Preset = 1 / (Val(txtPulseScale.Text)) * AvgFlow * DaysInPeriod / SampleCount
            Else
                Preset = SecondsBetween * Val(lblPercentFlow.Text)
            End If
            lblPresetBetweenSamples.Text = Format(Preset, "000,000")
        End If

    End Sub

    'UPGRADE_WARNING: Event lstCylinderSize.SelectedIndexChanged may fire when form is initialized.
    Private Sub lstCylinderSize_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstCylinderSize.SelectedIndexChanged
        ' Container size and the 80% option change BottleSize, so both recompute.
        FindBiteSize()
    End Sub

    'UPGRADE_WARNING: Event chk80Percent.CheckedChanged may fire when form is initialized.
    Private Sub chk80Percent_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chk80Percent.CheckedChanged
        FindBiteSize()
    End Sub

    'UPGRADE_WARNING: Event txtDaysInPeriod.TextChanged may fire when form is initialized.
    Private Sub txtDaysInPeriod_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDaysInPeriod.TextChanged
        FindBiteSize()
    End Sub

    'UPGRADE_WARNING: Event txtAverageDailyFlow.TextChanged may fire when form is initialized.
    Private Sub txtAverageDailyFlow_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtAverageDailyFlow.TextChanged
        FindBiteSize()
    End Sub

    'UPGRADE_WARNING: Event txtVolumeBetweenSamples.TextChanged may fire when form is initialized.
    Private Sub txtVolumeBetweenSamples_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtVolumeBetweenSamples.TextChanged
        FindBiteSize()
    End Sub

    'UPGRADE_WARNING: Event txtBiteSize.TextChanged may fire when form is initialized.
    Private Sub txtBiteSize_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtBiteSize.TextChanged
        FindBiteSize()
    End Sub

    Private Sub txtBiteSize_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtBiteSize.GotFocus
        ' Focus on the bite-size box makes FindBiteSize compute from bite size; losing focus
        ' clears the flag, so edits elsewhere derive bite size again.
        BiteSizeActive = True
    End Sub

    Private Sub txtBiteSize_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtBiteSize.LostFocus
        BiteSizeActive = False
    End Sub

    'UPGRADE_WARNING: Event lstUnits.SelectedIndexChanged may fire when form is initialized.
    Private Sub lstUnits_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstUnits.SelectedIndexChanged
        ' Copies the chosen unit into every unit label; the flow labels read unit, slash, rate,
        ' and lstRate_SelectedIndexChanged rebuilds those same three when the rate changes.
        Me.lblUnits.Text = Me.lstUnits.Text
        Me.lblUnitsPulse.Text = Me.lblUnits.Text
        Me.lblUnitsDailyFlow.Text = Me.lblUnits.Text
        Me.lblUnitsVoltsLow.Text = Me.lblUnits.Text & " / " & Me.lstRate.Text
        Me.lblUnitsVoltsHigh.Text = Me.lblUnitsVoltsLow.Text
        Me.lblUnitsAvgFlow.Text = Me.lblUnitsVoltsLow.Text
    End Sub

    'UPGRADE_WARNING: Event lstRate.SelectedIndexChanged may fire when form is initialized.
    Private Sub lstRate_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstRate.SelectedIndexChanged
        Me.lblUnitsVoltsLow.Text = Me.lblUnits.Text & " / " & Me.lstRate.Text
        Me.lblUnitsVoltsHigh.Text = Me.lblUnitsVoltsLow.Text
        Me.lblUnitsAvgFlow.Text = Me.lblUnitsVoltsLow.Text
        ' A new rate changes the conversion between average and daily flow in FindBiteSize.
        Me.FindBiteSize()
    End Sub

    'UPGRADE_WARNING: Event txtAverageFlow.TextChanged may fire when form is initialized.
    Private Sub txtAverageFlow_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtAverageFlow.TextChanged
        ' Percent flow is computed first, so FindBiteSize reads an up-to-date lblPercentFlow.
        FindPercentFlow()
        FindBiteSize()
    End Sub

    ''' <summary>
    ''' Maps the average flow linearly onto the 0 to 100 percent span between scale low and high,
    ''' the same as (average - low) / span * 100. E.g. low 20, high 100 and average 60 give a span
    ''' of 80, 1.25 percent per unit and an offset of 25, so 75 - 25 = 50.
    ''' </summary>
    Public Sub FindPercentFlow()
        Dim vAverageFlow As Single
        Dim vPercentPerUnit As Single
        Dim vOffset As Single
        Dim vFlowSpan As Single
        Dim vScaleHigh As Single
        Dim vScaleLow As Single = Val(txtScaleLow.Text)

        vScaleHigh = Val(txtScaleHigh.Text)
        vAverageFlow = Val(txtAverageFlow.Text)
        vFlowSpan = vScaleHigh - vScaleLow
        vPercentPerUnit = 100 / vFlowSpan
        vOffset = vScaleLow * vPercentPerUnit
        lblPercentFlow.Text = vAverageFlow * vPercentPerUnit - vOffset
    End Sub

    Private Sub txtAverageDailyFlow_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtAverageDailyFlow.GotFocus
        ' Works like the bite-size flag: focus here makes the daily flow the source for the
        ' per-rate average flow.
        AverageDailyActive = True
    End Sub

    Private Sub txtAverageDailyFlow_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtAverageDailyFlow.LostFocus
        AverageDailyActive = False
    End Sub

    'UPGRADE_WARNING: Event txtPulseScale.TextChanged may fire when form is initialized.
    Private Sub txtPulseScale_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPulseScale.TextChanged
        FindBiteSize()
    End Sub

    Private Sub txtPulseScale_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtPulseScale.KeyPress
        ' Same pattern in every numeric box: Enter is swallowed and moves focus on; digits and
        ' backspace (code 8) pass; a "." passes only while the text has none yet; any other key
        ' beeps and is dropped.
        If eventArgs.KeyChar = Chr(13) Then             'trap the entry of the CR key
            eventArgs.Handled = True
            ' After the pulse scale, Enter goes to the pulse trigger list and from there to the
            ' container list.
            lstPulseTrigger.Focus()                     'move to the field
        ElseIf Not IsNumeric(eventArgs.KeyChar) And Not (AscW(eventArgs.KeyChar) = 8) Then
            If eventArgs.KeyChar = "." Then
                If InStr(txtPulseScale.Text, ".", CompareMethod.Text) Then
                    Beep()
                    eventArgs.Handled = True
                End If
            Else
                Beep()
                eventArgs.Handled = True
            End If
        End If
    End Sub

    'UPGRADE_WARNING: Event txtScaleLow.TextChanged may fire when form is initialized.
    Private Sub txtScaleLow_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtScaleLow.TextChanged
        FindPercentFlow()
        FindBiteSize()
    End Sub

    Private Sub txtScaleLow_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtScaleLow.KeyPress
        If eventArgs.KeyChar = Chr(13) Then             'trap the entry of the CR key
            eventArgs.Handled = True
            ' The analog path on Enter goes scale low, then scale high, then average flow.
            txtScaleHigh.Focus()                        'move to the field
        ElseIf Not IsNumeric(eventArgs.KeyChar) And Not (AscW(eventArgs.KeyChar) = 8) Then
            If eventArgs.KeyChar = "." Then
                If InStr(txtScaleLow.Text, ".", CompareMethod.Text) Then
                    Beep()
                    eventArgs.Handled = True
                End If
            Else
                Beep()
                eventArgs.Handled = True
            End If
        End If
    End Sub

    'UPGRADE_WARNING: Event txtScaleHigh.TextChanged may fire when form is initialized.
    Private Sub txtScaleHigh_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtScaleHigh.TextChanged
        FindPercentFlow()
        FindBiteSize()
    End Sub

    Private Sub txtScaleHigh_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtScaleHigh.KeyPress
        If eventArgs.KeyChar = Chr(13) Then             'trap the entry of the CR key
            eventArgs.Handled = True
            txtAverageFlow.Focus()                      'move to the field
        ElseIf Not IsNumeric(eventArgs.KeyChar) And Not (AscW(eventArgs.KeyChar) = 8) Then
            If eventArgs.KeyChar = "." Then
                If InStr(txtScaleHigh.Text, ".", CompareMethod.Text) Then
                    Beep()
                    eventArgs.Handled = True
                End If
            Else
                Beep()
                eventArgs.Handled = True
            End If
        End If
    End Sub

    Private Sub txtAverageFlow_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtAverageFlow.KeyPress
        If eventArgs.KeyChar = Chr(13) Then             'trap the entry of the CR key
            eventArgs.Handled = True
            ' After the average flow, Enter moves to the container list, the point where the pulse
            ' path also arrives.
            lstCylinderSize.Focus()                     'move to the field
        ElseIf Not IsNumeric(eventArgs.KeyChar) And Not (AscW(eventArgs.KeyChar) = 8) Then
            If eventArgs.KeyChar = "." Then
                If InStr(txtAverageFlow.Text, ".", CompareMethod.Text) Then
                    Beep()
                    eventArgs.Handled = True
                End If
            Else
                Beep()
                eventArgs.Handled = True
            End If
        End If
    End Sub

    Private Sub txtDaysInPeriod_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtDaysInPeriod.KeyPress
        If eventArgs.KeyChar = Chr(13) Then             'trap the entry of the CR key
            eventArgs.Handled = True
            ' The rest of the chain on Enter runs days, daily flow, volume between samples, bite
            ' size, then the Cancel button.
            txtAverageDailyFlow.Focus()                 'move to the field
        ElseIf Not IsNumeric(eventArgs.KeyChar) And Not (AscW(eventArgs.KeyChar) = 8) Then
            If eventArgs.KeyChar = "." Then
                If InStr(txtDaysInPeriod.Text, ".", CompareMethod.Text) Then
                    Beep()
                    eventArgs.Handled = True
                End If
            Else
                Beep()
                eventArgs.Handled = True
            End If
        End If
    End Sub

    Private Sub txtVolumeBetweenSamples_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtVolumeBetweenSamples.KeyPress
        If eventArgs.KeyChar = Chr(13) Then             'trap the entry of the CR key
            eventArgs.Handled = True
            txtBiteSize.Focus()                         'move to the field
        ElseIf Not IsNumeric(eventArgs.KeyChar) And Not (AscW(eventArgs.KeyChar) = 8) Then
            If eventArgs.KeyChar = "." Then
                If InStr(txtVolumeBetweenSamples.Text, ".", CompareMethod.Text) Then
                    Beep()
                    eventArgs.Handled = True
                End If
            Else
                Beep()
                eventArgs.Handled = True
            End If
        End If
    End Sub

    Private Sub txtBiteSize_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtBiteSize.KeyPress
        If eventArgs.KeyChar = Chr(13) Then             'trap the entry of the CR key
            eventArgs.Handled = True
            cmdCancel.Focus()                           'move to the field
        ElseIf Not IsNumeric(eventArgs.KeyChar) And Not (AscW(eventArgs.KeyChar) = 8) Then
            If eventArgs.KeyChar = "." Then
                If InStr(txtBiteSize.Text, ".", CompareMethod.Text) Then
                    Beep()
                    eventArgs.Handled = True
                End If
            Else
                Beep()
                eventArgs.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter on either sampling mode starts the chain at the units list.
    ''' </summary>
    Private Sub optFlowBased_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles optFlowBased.KeyPress
        If eventArgs.KeyChar = Chr(13) Then             'trap the entry of the CR key
            eventArgs.Handled = True
            lstUnits.Focus()                            'move to the field
        End If
    End Sub

    Private Sub optTimeBased_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles optTimeBased.KeyPress
        If eventArgs.KeyChar = Chr(13) Then             'trap the entry of the CR key
            eventArgs.Handled = True
            lstUnits.Focus()                            'move to the field
        End If
    End Sub

    Private Sub lstUnits_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles lstUnits.KeyPress
        If eventArgs.KeyChar = Chr(13) Then             'trap the entry of the CR key
            eventArgs.Handled = True
            ' With pulses, the rate list is hidden, so Enter skips it.
            If optPulses.Checked Then
                chkLatchedESD.Focus()
            Else
                lstRate.Focus()                         'move to the field
            End If
        End If
    End Sub

    Private Sub lstRate_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles lstRate.KeyPress
        If eventArgs.KeyChar = Chr(13) Then             'trap the entry of the CR key
            eventArgs.Handled = True
            chkLatchedESD.Focus()                       'move to the field
        End If
    End Sub

    Private Sub chkLatchedESD_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles chkLatchedESD.KeyPress
        If eventArgs.KeyChar = Chr(13) Then             'trap the entry of the CR key
            eventArgs.Handled = True
            ' Enter moves to whichever signal type option is checked: pulses lead to the pulse
            ' scale, and volts or current lead to the square-root option.
            If optPulses.Checked Then
                optPulses.Focus()
            End If
            If optVolts.Checked Then
                optVolts.Focus()
            End If
            If optCurrent.Checked Then
                optCurrent.Focus()
            End If
        End If
    End Sub

    Private Sub optPulses_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles optPulses.KeyPress
        If eventArgs.KeyChar = Chr(13) Then             'trap the entry of the CR key
            eventArgs.Handled = True
            ' Pulse input continues with its scale box.
            txtPulseScale.Focus()
        End If
    End Sub

    Private Sub optVolts_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles optVolts.KeyPress
        If eventArgs.KeyChar = Chr(13) Then             'trap the entry of the CR key
            eventArgs.Handled = True
            ' Both analog options continue to the square-root option and then to scale low.
            chkSquareRoot.Focus()
        End If
    End Sub

    Private Sub optCurrent_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles optCurrent.KeyPress
        If eventArgs.KeyChar = Chr(13) Then             'trap the entry of the CR key
            eventArgs.Handled = True
            chkSquareRoot.Focus()
        End If
    End Sub

    Private Sub chkSquareRoot_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles chkSquareRoot.KeyPress
        If eventArgs.KeyChar = Chr(13) Then             'trap the entry of the CR key
            eventArgs.Handled = True
            txtScaleLow.Focus()
        End If
    End Sub

    Private Sub lstCylinderSize_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles lstCylinderSize.KeyPress
        If eventArgs.KeyChar = Chr(13) Then             'trap the entry of the CR key
            eventArgs.Handled = True
            ' From the container list, Enter goes to the 80% option and then to the days box.
            chk80Percent.Focus()
        End If
    End Sub

    Private Sub chk80Percent_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles chk80Percent.KeyPress
        If eventArgs.KeyChar = Chr(13) Then             'trap the entry of the CR key
            eventArgs.Handled = True
            txtDaysInPeriod.Focus()
        End If
    End Sub

    'UPGRADE_WARNING: Event lstPulseTrigger.SelectedIndexChanged may fire when form is initialized.
    Private Sub lstPulseTrigger_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstPulseTrigger.SelectedIndexChanged
    End Sub

    Private Sub lstPulseTrigger_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles lstPulseTrigger.KeyPress
        If eventArgs.KeyChar = Chr(13) Then             'trap the entry of the CR key
            eventArgs.Handled = True
            ' The pulse trigger list hands focus to the container list, like the end of the analog
            ' path.
            lstCylinderSize.Focus()
        End If
    End Sub

    Private Sub txtAverageDailyFlow_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtAverageDailyFlow.KeyPress
        If eventArgs.KeyChar = Chr(13) Then             'trap the entry of the CR key
            eventArgs.Handled = True
            ' Daily flow continues to the volume between samples, which in turn leads to the bite
            ' size.
            txtVolumeBetweenSamples.Focus()             'move to the field
        ElseIf Not IsNumeric(eventArgs.KeyChar) And Not (AscW(eventArgs.KeyChar) = 8) Then
            If eventArgs.KeyChar = "." Then
                If InStr(txtAverageDailyFlow.Text, ".", CompareMethod.Text) Then
                    Beep()
                    eventArgs.Handled = True
                End If
            Else
                Beep()
                eventArgs.Handled = True
            End If
        End If
    End Sub
End Class
