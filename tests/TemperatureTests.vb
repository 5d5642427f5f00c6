' «Температура»: изменить, применить, отменить, исходные значения, термостабилизация.
Public Class TemperatureTests

    <Fact>
    Public Sub AppliedLimitsAreKeptAndCancelPutsThemBack()
        Using panel As New Panel()
            panel.Press("btnReading")
            ' btnChange enables the temperature group and btnCancel.
            panel.Press("btnChange")
            Assert.True(panel.Find(Of GroupBox)("gbZonaTemprCtrl").Enabled)
            Assert.True(panel.Find(Of Button)("btnCancel").Enabled)
            ' The TrackBars are set directly. btnOk then copies their values to the limit text
            ' boxes and disables the group and btnOk.
            panel.Find(Of TrackBar)("tbZone2TmprCtrlMin").Value = -5
            panel.Find(Of TrackBar)("tbZone2TmprCtrlMax").Value = 45
            panel.Find(Of CheckBox)("isThermosensor2").Checked = True
            panel.Press("btnOk")
            Assert.False(panel.Find(Of GroupBox)("gbZonaTemprCtrl").Enabled)
            Assert.False(panel.Find(Of Button)("btnOk").Enabled)
            Assert.Equal({"-5", "45"}, {panel.Find(Of TextBox)("limMinTemp2").Text, panel.Find(Of TextBox)("limMaxTemp2").Text})

            ' After a second edit, Cancel restores the values accepted at the last OK (45 and
            ' checked), not those read from the panel.
            panel.Press("btnChange")
            panel.Find(Of TrackBar)("tbZone2TmprCtrlMax").Value = 60
            panel.Find(Of CheckBox)("isThermosensor2").Checked = False
            panel.Press("btnCancel")
            Assert.False(panel.Find(Of GroupBox)("gbZonaTemprCtrl").Enabled)
            Assert.Equal(45, panel.Find(Of TrackBar)("tbZone2TmprCtrlMax").Value)
            Assert.True(panel.Find(Of CheckBox)("isThermosensor2").Checked)

            ' btnDefault resets the limits to 0 and turns thermosensors off. This is sampled on
            ' zone 1 min, zone 3 max text and sensor 1.
            panel.Press("btnDefault")
            Assert.Equal(0, panel.Find(Of TrackBar)("tbZone1TmprCtrlMin").Value)
            Assert.Equal("0", panel.Find(Of TextBox)("limMaxTemp3").Text)
            Assert.False(panel.Find(Of CheckBox)("isThermosensor1").Checked)
        End Using
    End Sub

    <Fact>
    Public Sub ThermostabilizationStaysWithinTheTrackBar()
        Using panel As New Panel()
            ' группа скрыта программой; тест показывает её, как если бы её видел пользователь
            Dim group = panel.Find(Of GroupBox)("gbrZoneThermostabilization")
            ' Without these two lines the buttons would act on a hidden, disabled group.
            group.Visible = True
            group.Enabled = True
            Dim bar = panel.Find(Of TrackBar)("tbZoneThermostabilization")
            ' Starting one step below Maximum, two presses of temprUp1 end at Maximum, so the
            ' second press does not go past it. The text box follows the bar, and temprDown1 stops
            ' at Minimum the same way.
            bar.Value = bar.Maximum - 1
            panel.Press("temprUp1")
            panel.Press("temprUp1")
            Assert.Equal(bar.Maximum, bar.Value)
            Assert.Equal(CStr(bar.Maximum), panel.Find(Of TextBox)("thermostabilizationValue1").Text)
            bar.Value = bar.Minimum + 1
            panel.Press("temprDown1")
            panel.Press("temprDown1")
            Assert.Equal(bar.Minimum, bar.Value)
            Assert.Equal(CStr(bar.Minimum), panel.Find(Of TextBox)("thermostabilizationValue1").Text)
        End Using
    End Sub

End Class
