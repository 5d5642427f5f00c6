' «Время и смс»: текст смс зоны, время прибора, часы.
Public Class TimeAndSmsTests

    <Fact>
    Public Sub TheZoneSmsTextReachesTheConfiguration()
        Using panel As New Panel()
            panel.Press("btnReading")
            ' Selecting zone 4 and pressing okSMSTEXT puts the name into the configuration text.
            panel.Find(Of NumericUpDown)("numZoneSelect").Value = 4
            panel.Find(Of TextBox)("newTextSMS").Text = "Гараж"
            panel.Press("okSMSTEXT")
            Dim conf As String = panel.Find(Of RichTextBox)("wndSAVEtxt").Text
            Assert.Contains("Зона №4 (Гараж):", conf)
            ' A single header occurrence shows that the text is rebuilt, not appended to.
            Assert.Single(Text.RegularExpressions.Regex.Matches(conf, "Номер частотной литеры"))
        End Using
    End Sub

    <Fact>
    Public Sub ThePanelsTimeIsSetOnItsDrive()
        Using panel As New Panel()
            ' On a connected panel setTimeDevice shows no message. It writes the label's time, in
            ' dd.MM.yyyy HH:mm:ss, plus CRLF to CFG\TIME.TXT.
            Assert.Empty(panel.Press("setTimeDevice"))
            Dim shown As String = panel.Find(Of Label)("lbTimeDevice").Text
            ' InRange allows one minute between setting the time and this check.
            Assert.InRange(Date.ParseExact(shown, "dd.MM.yyyy HH:mm:ss", Globalization.CultureInfo.InvariantCulture), Now.AddMinutes(-1), Now)
            Assert.Equal(shown & vbCrLf, File.ReadAllText(Path.Combine(panel.Root, "CFG", "TIME.TXT")))
        End Using
        ' With no panel the warning is shown and the label stays empty.
        Using panel As New Panel(connected:=False)
            Assert.Equal({"Внимание! Прибор не подключён! Перед началом работы с прибором, подключите его."}, panel.Press("setTimeDevice"))
            Assert.Equal("", panel.Find(Of Label)("lbTimeDevice").Text)
        End Using
    End Sub

    <Fact>
    Public Sub TheClockRuns()
        Using panel As New Panel()
            Dim clock = panel.Find(Of Label)("lbCurrentTime")
            Dim seen As New HashSet(Of String)
            ' The label is polled for 2.5 seconds with DoEvents, so timer ticks run on this
            ' thread.
            Dim until As Date = Now.AddSeconds(2.5)
            While Now < until
                Application.DoEvents()
                seen.Add(clock.Text)
                Threading.Thread.Sleep(20)
            End While
            ' An empty text is dropped before counting, so at least two distinct formatted times
            ' are needed to show that the clock changes.
            seen.Remove("")
            Assert.True(seen.Count >= 2, String.Join(" | ", seen))
            Assert.All(seen, Sub(t) Assert.Matches("^\d\d\.\d\d\.\d{4} \d\d:\d\d:\d\d$", t))
        End Using
    End Sub

End Class
