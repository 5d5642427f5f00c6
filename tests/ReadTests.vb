' "Прочитать": ReadFileConf на заменителе прибора и его отказы.
Public Class ReadTests

    <Fact>
    Public Sub ReadingFillsAllTabsFromThePanel()
        Using panel As New Panel()
            ' A successful read returns exactly one message, and the comparison keeps its leading
            ' and trailing spaces.
            Dim messages = panel.Press("btnReading")
            Assert.Equal({" Конфигурация успешно прочитана из прибора! "}, messages)

            Dim table = panel.Find(Of DataGridView)("tableTel_GrpEvents")
            ' TEL2 - номер пульта: в таблице его нет, он в поле пульта
            Assert.Equal(9, table.RowCount)
            ' Because TEL2 is not in the table, row index 2 already holds +79120000003, and row
            ' index 3 shows "-" for an empty slot.
            Assert.Equal("+79120000001", table(2, 0).Value)
            Assert.Equal("+79120000003", table(2, 2).Value)
            Assert.Equal("-", table(2, 3).Value)
            ' Column 4 of the first row shows "V", and its tooltip, checked below, spells out the
            ' group and the message kind.
            Assert.Equal("V", table(4, 0).Value)
            ' обязательная доставка стоит у телефонов TEL0 и TEL3, зона у TEL3 - 5
            Assert.Equal({True, False, True, False}, Enumerable.Range(0, 4).Select(Function(r) CBool(table(11, r).Value)))
            Assert.Equal("5", table(12, 2).Value)
            Assert.Equal("Группа - «Тревожная»: речевое сообщение", table(4, 0).ToolTipText)
            Assert.Equal("+79120000099", panel.Find(Of TextBox)("telForPult1").Text)
            Assert.True(panel.Find(Of CheckBox)("isVetta50GSM").Checked)
            ' The expected value is 7D because NumericUpDown.Value is a Decimal.
            Assert.Equal(7D, panel.Find(Of NumericUpDown)("nud_NimDev").Value)
            Assert.Equal("12345", panel.Find(Of MaskedTextBox)("valuePassword").Text)
            Assert.Equal("2", panel.Find(Of ListBox)("valueRepeatRings").SelectedItem)
            Assert.Equal("*100#", panel.Find(Of TextBox)("uSSD").Text)

            ' Zone 1's minimum is shown as text, while zone 3's maximum is checked on its
            ' TrackBar.
            Assert.Equal("-10", panel.Find(Of TextBox)("limMinTemp1").Text)
            Assert.Equal(25, panel.Find(Of TrackBar)("tbZone3TmprCtrlMax").Value)
            Assert.False(panel.Find(Of CheckBox)("isThermosensor2").Checked)

            Assert.Equal("Прихожая", panel.Find(Of TextBox)("newTextSMS").Text)

            ' The configuration text is matched with \s+ between items, so these checks hold
            ' however many items go on a line.
            Dim conf As String = panel.Find(Of RichTextBox)("wndSAVEtxt").Text
            Assert.Contains("Номер частотной литеры: 3", conf)
            Assert.Matches("Зона №1 \(Прихожая\):\s+Извещатели: ИК №1\s+СМК №2\s+Брелки:\s+Брелок №1\s+Ключи:\s+№1 0A1B2C3D4E5F", conf)
            Assert.Matches("Зона оповещения \(№17\):\s+Сирена №1\s+Сирена №2", conf)
            Assert.Matches("Ключ №2 112233445566 : №2\s+№3", conf)
            Assert.Matches("Брелок №1 : №1\s+№2", conf)
        End Using
    End Sub

    <Fact>
    Public Sub HeadersWithSpacesAreReadAndANewReadReplacesTheTable()
        ' Прочитать идёт в своём потоке: зависшее чтение не держит тесты
        Dim failure As Exception = Nothing
        ' Reading runs on its own STA thread, which WinForms controls need. Exceptions are stored
        ' in failure, because an assertion thrown on that thread would not fail the test by
        ' itself.
        Dim reading As New Threading.Thread(Sub()
            Try
                Using panel As New Panel()
                    ' The device file is read here in code page 1251, the encoding every test uses
                    ' for it.
                    Dim good As String = File.ReadAllText(panel.SaveTxt, Text.Encoding.GetEncoding(1251))
                    ' другой прибор: без пульта, все 10 телефонов
                    panel.WriteSaveTxt(good.Replace("**** Конфигурация извещателей ****", " **** Конфигурация извещателей **** ") _
                        .Replace("TEL2=+79120000099,Z,", "TEL2=+79120000022,S,").Replace("TEL9=*,", "TEL9=+79120000079,"))
                    Assert.Equal({" Конфигурация успешно прочитана из прибора! "}, panel.Press("btnReading"))
                    Assert.Contains("ИК №1", panel.Find(Of RichTextBox)("wndSAVEtxt").Text)
                    Dim table = panel.Find(Of DataGridView)("tableTel_GrpEvents")
                    Assert.Equal("+79120000079", table(2, 9).Value)

                    ' Reading the original file again must replace the 10-row table rather than
                    ' append to it, leaving 9 rows with "-" at index 8.
                    panel.WriteSaveTxt(good)
                    panel.Press("btnReading")
                    Assert.Equal(9, table.RowCount)
                    Assert.Equal("-", table(2, 8).Value)
                End Using
            Catch e As Exception
                failure = e
            End Try
        End Sub)
        ' As a background thread, a hung read cannot keep the process alive, and Join(30000)
        ' limits the wait to 30 seconds.
        reading.IsBackground = True
        reading.SetApartmentState(Threading.ApartmentState.STA)
        reading.Start()
        Assert.True(reading.Join(30000), "Прочитать не закончилось")
        ' Rethrowing on the test thread, with the caught exception as inner exception, keeps its
        ' stack trace in the report.
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    <Fact>
    Public Sub WithNoPanelOnlyTheMessageIsShown()
        ' With no panel connected, reading only shows the message and leaves the table empty.
        Using panel As New Panel(connected:=False)
            Assert.Equal({" Не определен путь до прибора!"}, panel.Press("btnReading"))
            Assert.Equal(0, panel.Find(Of DataGridView)("tableTel_GrpEvents").RowCount)
        End Using
    End Sub

    <Fact>
    Public Sub BrokenFilesAreRefusedAndTheScreenKeepsWhatItHad()
        Using panel As New Panel()
            Dim good As String = File.ReadAllText(panel.SaveTxt, Text.Encoding.GetEncoding(1251))

            ' A two-line file is rejected outright as the wrong format.
            panel.WriteSaveTxt("TYPE=1" & vbCrLf & "FREQ=3" & vbCrLf)
            Assert.Equal({" Внимание! Неверный формат входного файла!"}, panel.Press("btnReading"))

            ' A line without "=" is reported by quoting that line in a single message.
            panel.WriteSaveTxt(good.Replace("ZONE2=Кухня", "ZONE2 Кухня"))
            Dim messages = panel.Press("btnReading")
            Assert.Single(messages)
            Assert.Contains("Ошибочный параметр: 'ZONE2 Кухня'", messages(0))

            ' After the failed reads the text, the table and btnRecording all stay in their state
            ' before any successful read.
            Assert.Equal("", panel.Find(Of RichTextBox)("wndSAVEtxt").Text)
            Assert.Equal(0, panel.Find(Of DataGridView)("tableTel_GrpEvents").RowCount)
            Assert.False(panel.Find(Of Button)("btnRecording").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub AVersionTheProgramDoesNotServeIsReported()
        Using panel As New Panel()
            Dim good As String = File.ReadAllText(panel.SaveTxt, Text.Encoding.GetEncoding(1251))
            ' Changing SVER gives a message that names the unsupported version and the supported
            ' range. Changing SUBTYPE is reported as an unsupported panel type.
            panel.WriteSaveTxt(good.Replace("SVER=1", "SVER=3"))
            Dim messages = panel.Press("btnReading")
            Assert.StartsWith("Версия ПО прибора 3.5 не поддерживается программой (от 1.2 до 2.1).", messages(0))

            panel.WriteSaveTxt(good.Replace("SUBTYPE=2", "SUBTYPE=4"))
            Assert.StartsWith("Тип прибора 1.4 не поддерживается", panel.Press("btnReading")(0))
        End Using
    End Sub

End Class
