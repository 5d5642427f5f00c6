' Loads a device configuration held in configDateDevice and shows it on the form. The parsing
' helpers split one "name=value" or "value,value" line. The SaveReadPar…InArr functions store the
' parsed values into the matching section; they grow the detector, siren, keychain and key arrays
' by a running count and return 0, or show a warning box and return -1 for an unknown name. The
' Show_ routines read those sections back into a text report in wndSAVEtxt, the zone SMS texts,
' the three temperature zones and the phone table; Show_TelCall fills the table, then calls
' delStrTelPult to drop surplus rows. The report depends on the form's maxIndxZone and paramInStr…
' wrap counts.
Imports System.IO.File
Imports System.Text

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Appends to wndSAVEtxt without clearing it first. The report has the PK settings, a block for
    ''' each zone, the siren zone 17, and then one line for each key and each keychain listing its
    ''' zones. It always returns True. Exceptions from codeSourceSensor lookups or hex mask parsing
    ''' are not caught here, so they pass to the caller.
    ''' </summary>
    Private Function Show_SAVETXT_OnScreen() As Boolean
        ' Вывести текст в поле wndSAVEtxt на экран
        wndSAVEtxt.AppendText("Номер частотной литеры: " & configDateDevice.sectionPK.FREQ & vbLf)
        wndSAVEtxt.AppendText("Интервал передачи извещений охранных извещателей (в секундах): " & configDateDevice.sectionPK.INT & vbLf)
        wndSAVEtxt.AppendText("Параметр реле: ")
        If configDateDevice.sectionPK.RELAY = False Then
            wndSAVEtxt.AppendText(" реле 1, реле 2, реле 3 управляются телефоном" & vbLf)
        Else
            wndSAVEtxt.AppendText(" реле 1, реле 2 управляются брелком, реле 3 – прибором (неисправность)" & vbLf)
        End If
        wndSAVEtxt.AppendText("Параметр задержки на вход и выход: ")
        If configDateDevice.sectionPK.DELAY = False Then
            wndSAVEtxt.AppendText(" задержка запрещена" & vbLf)
        Else
            wndSAVEtxt.AppendText(" задержка разрешена" & vbLf)
        End If
        ' A LIVE of 0 means no messages are sent; any other value is printed as the interval in
        ' hours.
        If configDateDevice.sectionPK.LIVE = 0 Then
            wndSAVEtxt.AppendText("Cообщения «Прибор работает» не отправляются" & vbLf)
        Else
            wndSAVEtxt.AppendText("Интервал отправки сообщений «Прибор работает» (в часах): " & configDateDevice.sectionPK.LIVE & vbLf)
        End If
        wndSAVEtxt.AppendText("Параметр времени оповещения при пожаре: ")
        ' Any non-zero ALERT selects the five-minute text, so 2 prints the same as 1; LACTRL below
        ' works the same way.
        If configDateDevice.sectionPK.ALERT = 0 Then
            wndSAVEtxt.AppendText(" оповещение продолжается до нажатия кнопки «ЗВУК» или снятия зоны с охраны" & vbLf)
        Else
            wndSAVEtxt.AppendText(" оповещение продолжается 5 минут или до нажатия кнопки «ЗВУК» или снятия зоны с охраны" & vbLf)
        End If
        wndSAVEtxt.AppendText("Параметр контроля линий оповещения: ")
        If configDateDevice.sectionPK.LACTRL = 0 Then
            wndSAVEtxt.AppendText(" контроль линий оповещения запрещен" & vbLf)
        Else
            wndSAVEtxt.AppendText(" контроль линий оповещения разрешен" & vbLf)
        End If

        wndSAVEtxt.AppendText("--------------------------------------------------------------------------------------------------------------------------------" & vbLf)
        ' Определяем номера зон

        ' счетчик внутреннего цикла
        Dim cntrI_Zone As Integer = 0
        ' индекс номера извещателя
        Dim cntrI_Det As Integer = 0

        ' собрать строку извещателей всех зон
        Dim strDetN As String
        ' счетчик
        Dim cntrI As Integer = 0
        Dim k As Integer = 0
        ' собрать строку брелоков всех зон
        Dim strKeychainN As String
        'счетчик
        Dim q As Integer = 0
        ' s walks sirens, keys and keychains, t walks mask bits, and u and q count padding; k is
        ' shared by every padding and dash loop.
        Dim s As Integer = 0
        Dim t As Integer = 0
        Dim u As Integer = 0
        ' собрать строку ключей всех зон
        Dim strKeyI_ZoneN As String
        '...........................................
        Do
            ' In VB the & operator binds looser than +, so cntrI_Zone + 1 is added first; for
            ' cntrI_Zone = 0 this prints "Зона №1 ".
            wndSAVEtxt.AppendText("Зона №" & cntrI_Zone + 1 & " ")
            ' ..."i" использ в качестве внутр счетчика
            ' найти имя зоны
            For i = 1 To configDateDevice.sectionConfNameZone.Length
                ' Zone names are matched by numZone, not by array position, and the first match
                ' wins. A zone with no name entry gets no parentheses.
                If configDateDevice.sectionConfNameZone(i - 1).numZone = cntrI_Zone + 1 Then
                    wndSAVEtxt.AppendText("(" & Trim(configDateDevice.sectionConfNameZone(i - 1).textSms) & ")")
                    Exit For
                End If
            Next

            wndSAVEtxt.AppendText(": " & vbLf)
            '............................................
            ' Извещатели
            cntrI_Det = 0
            ' sectionDetect is Nothing when no detector has been stored; then even the
            ' "Извещатели" header is skipped for the zone.
            If Not configDateDevice.sectionDetect Is Nothing Then
                wndSAVEtxt.AppendText(vbTab & "  " & "Извещатели: ")
                For cntrI = 0 To configDateDevice.sectionDetect.GetUpperBound(0)
                    If cntrI_Zone + 1 = configDateDevice.sectionDetect(cntrI).numZone Then
                        ' detName is 1-based: detName 1 reads row 0 of codeSourceSensor, and
                        ' detName 0 would index -1 and throw. numDET is already a string, so +
                        ' concatenates it.
                        strDetN = codeSourceSensor(configDateDevice.sectionDetect(cntrI).detName - 1, 1) + " №" + configDateDevice.sectionDetect(cntrI).numDET
                        wndSAVEtxt.AppendText(strDetN)
                        ' заполним пустое пространство пробелами для ровной печати таблицы неодинаковых сообщений в строках
                        For k = 1 To 16 - strDetN.Length
                            wndSAVEtxt.AppendText(" ")
                        Next
                        wndSAVEtxt.AppendText(vbTab)
                        cntrI_Det += 1
                        ' The line breaks after every paramInStr entries and is indented under
                        ' the first entry. The counter is reset before each list, so every list
                        ' counts its own rows.
                        If cntrI_Det Mod paramInStr = 0 Then wndSAVEtxt.AppendText(vbLf + vbTab + vbTab + vbTab + "  ")
                    End If
                Next
            End If

            ' Брелки
            cntrI_Det = 0
            If Not configDateDevice.sectionKeychain Is Nothing Then
                ' The keychain header starts on a new line, ending the detector row even when that
                ' row was still short of paramInStr entries.
                wndSAVEtxt.AppendText(vbLf + vbTab + "  " & "Брелки:     ")
                ' Each keychain belongs to every zone whose bit is set in its hex mask; bit
                ' cntrI_Zone stands for zone cntrI_Zone + 1. Mask "0005" has the value 5 and puts
                ' the keychain in zones 1 and 3. Convert.ToInt16 with base 16 throws on an empty
                ' or non-hex mask.
                For cntrI = 0 To configDateDevice.sectionKeychain.GetUpperBound(0)
                    ' исключаем конфликт с нумерацией наименования зоны
                    If ((1 << cntrI_Zone) And System.Convert.ToInt16(configDateDevice.sectionKeychain(cntrI).maskZon1_16, 16)) <> 0 Then
                        strKeychainN = codeSourceSensor(configDateDevice.sectionKeychain(cntrI).keychainName - 1, 1) + " №" + configDateDevice.sectionKeychain(cntrI).numKeychain
                        wndSAVEtxt.AppendText(strKeychainN)
                        ' заполним пустое пространство пробелами для ровной печати таблицы неодинаковых сообщений в строках
                        For k = 1 To 16 - strKeychainN.Length
                            wndSAVEtxt.AppendText(" ")
                        Next
                        wndSAVEtxt.AppendText(vbTab)
                        cntrI_Det += 1
                        If cntrI_Det Mod paramInStr = 0 Then wndSAVEtxt.AppendText(vbLf + vbTab + vbTab + vbTab + "  ")
                    End If
                Next
            End If

            ' ключи
            cntrI_Det = 0
            strKeyI_ZoneN = ""
            ' Unlike the detector and keychain blocks, this has no Nothing check, so sectionKey
            ' must be an array. An empty array has upper bound -1, which skips both the header and
            ' the loop. The header is printed even when no key belongs to this zone.
            If configDateDevice.sectionKey.GetUpperBound(0) >= 0 Then
                wndSAVEtxt.AppendText(vbLf + vbTab + "  " & "Ключи: " & vbTab + "  ")
            End If
            ' Keys use the same zone-bit test on their hex mask as the keychains above.
            For cntrI = 0 To configDateDevice.sectionKey.GetUpperBound(0)
                ' исключаем конфликт с нумерацией наименования зоны
                If ((1 << cntrI_Zone) And System.Convert.ToInt16(configDateDevice.sectionKey(cntrI).maskZon1_16, 16)) <> 0 Then
                    strKeyI_ZoneN = "№" + configDateDevice.sectionKey(cntrI).numKey + " " + configDateDevice.sectionKey(cntrI).keyID
                    wndSAVEtxt.AppendText(strKeyI_ZoneN)
                    ' заполним пустое пространство пробелами для ровной печати таблицы неодинаковых сообщений в строках
                    For k = 1 To 16 - strKeyI_ZoneN.Length
                        wndSAVEtxt.AppendText(" ")
                    Next
                    wndSAVEtxt.AppendText(vbTab)
                    cntrI_Det += 1
                    If cntrI_Det Mod paramInStr = 0 Then wndSAVEtxt.AppendText(vbLf + vbTab + vbTab + vbTab + "  ")
                End If
            Next

            wndSAVEtxt.AppendText(vbLf)
            ' The separator length follows the box width; at a width of 900 pixels it is 900 \ 9 +
            ' 10 = 110 dashes.
            For k = 1 To wndSAVEtxt.Size.Width \ 9 + 10 : wndSAVEtxt.AppendText("-") : Next
            wndSAVEtxt.AppendText(vbLf)

            ' The condition is tested after the increment, so zones 1 to maxIndxZone + 1
            ' are printed.
            cntrI_Zone += 1
        Loop While cntrI_Zone <= maxIndxZone
        '...........................................
        cntrI_Det = 0
        ' собрать строку оповещателей всех зон
        Dim strSirenN As String = ""
        ' Зона оповещения №17
        If Not configDateDevice.sectionSir Is Nothing Then
            ' Only sirens whose numZone equals 17 are listed; sirens stored with any other zone
            ' number appear nowhere in this report.
            wndSAVEtxt.AppendText("Зона оповещения (№17): " & vbLf)
            wndSAVEtxt.AppendText(vbTab + "  ")
            For s = 0 To configDateDevice.sectionSir.GetUpperBound(0)
                If configDateDevice.sectionSir(s).numZone = 17 Then
                    strSirenN = codeSourceSensor(configDateDevice.sectionSir(s).sirName - 1, 1) + " №" + configDateDevice.sectionSir(s).numSIR
                    wndSAVEtxt.AppendText(strSirenN)
                    For q = 1 To 16 - strSirenN.Length
                        wndSAVEtxt.AppendText(" ")
                    Next
                    wndSAVEtxt.AppendText(vbTab)
                    cntrI_Det += 1
                    ' Continuation lines here get one tab plus two spaces, matching the indent on
                    ' the line above, not the three-tab indent of the zone lists.
                    If cntrI_Det Mod paramInStr = 0 Then wndSAVEtxt.AppendText(vbLf + vbTab + "  ")
                End If
            Next
        End If

        wndSAVEtxt.AppendText(vbLf)
        ' The separator is drawn even when sectionSir is Nothing and the siren heading was
        ' skipped.
        For k = 1 To wndSAVEtxt.Size.Width \ 9 + 10 : wndSAVEtxt.AppendText("-") : Next
        wndSAVEtxt.AppendText(vbLf)


        cntrI_Det = 0
        Dim strKeyN As String = ""
        ' ключи по зонам
        If configDateDevice.sectionKey.GetUpperBound(0) >= 0 Then
            ' sectionKey must again be an array here; an empty one skips the heading and every key
            ' line.
            wndSAVEtxt.AppendText(vbLf + vbTab + "  " & "Ключи по зонам: " + vbLf + vbLf)
        End If
        ' счетчик ключей
        For s = 0 To configDateDevice.sectionKey.GetUpperBound(0)
            ' Each key's line is built as one string and appended only when complete, so the
            ' padding below measures the whole line.
            strKeyN = vbTab + "  " & "Ключ №" & configDateDevice.sectionKey(s).numKey & " " & configDateDevice.sectionKey(s).keyID & " : "
            ' счетчик зон в маске ключа
            t = 0
            Do
                ' Unlike the zone blocks, this walks the bits of one key, t from 0 to maxIndxZone.
                ' Mask "0011" has the value 17 (bits 0 and 4), giving "№1" and "№5" when
                ' maxIndxZone is at least 4; set bits above maxIndxZone are not listed.
                If ((1 << t) And System.Convert.ToInt16(configDateDevice.sectionKey(s).maskZon1_16, 16)) <> 0 Then
                    strKeyN = strKeyN + "№" & t + 1
                    ' заполним пустое пространство пробелами для ровной печати таблицы неодинаковых сообщений в строках
                    For u = 1 To 16 - strKeyN.Length : strKeyN = strKeyN + " " : Next
                    strKeyN = strKeyN + vbTab
                    cntrI_Det += 1
                    ' Key lines wrap after every paramInStrKZ zones; cntrI_Det is reset after each
                    ' key.
                    If cntrI_Det Mod paramInStrKZ = 0 Then strKeyN = strKeyN + vbLf + vbTab + "  "
                End If
                t += 1
            Loop While t <= maxIndxZone
            wndSAVEtxt.AppendText(strKeyN & vbLf)
            wndSAVEtxt.AppendText("   ")
            ' This separator is narrower than the zone separators, width \ 10 with no extra ten,
            ' and is indented three spaces.
            For u = 1 To wndSAVEtxt.Size.Width \ 10 : wndSAVEtxt.AppendText("-") : Next
            wndSAVEtxt.AppendText(vbLf)
            cntrI_Det = 0
        Next
        wndSAVEtxt.AppendText(vbLf)

        cntrI_Det = 0
        '  брелки по зонам
        If configDateDevice.sectionKeychain.GetUpperBound(0) >= 0 Then
            wndSAVEtxt.AppendText(vbLf + vbTab + "  " & "Брелки по зонам: " + vbLf + vbLf)
        End If
        ' счетчик брелков
        For s = 0 To configDateDevice.sectionKeychain.GetUpperBound(0)
            ' The keychain label comes from codeSourceSensor using the same 1-based index rule as
            ' detectors; the zone numbers follow, as for keys.
            strKeyN = vbTab + "  " + codeSourceSensor(configDateDevice.sectionKeychain(s).keychainName - 1, 1) + " №" + configDateDevice.sectionKeychain(s).numKeychain + " : "
            ' счетчик зон в маске брелка
            t = 0
            Do
                If ((1 << t) And System.Convert.ToInt16(configDateDevice.sectionKeychain(s).maskZon1_16, 16)) <> 0 Then
                    strKeyN = strKeyN & "№" & t + 1
                    ' заполним пустое пространство пробелами для ровной печати таблицы неодинаковых сообщений в строках
                    For u = 1 To 16 - strKeyN.Length : strKeyN = strKeyN + " " : Next
                    strKeyN = strKeyN + vbTab
                    cntrI_Det += 1
                    ' paramInStrKC sets this wrap, separate from paramInStrKZ for keys, and
                    ' cntrI_Det is reset after each keychain.
                    If cntrI_Det Mod paramInStrKC = 0 Then strKeyN = strKeyN + vbLf + vbTab + "  "
                End If
                t += 1
            Loop While t <= maxIndxZone
            wndSAVEtxt.AppendText(strKeyN & vbLf)
            wndSAVEtxt.AppendText("   ")
            For u = 1 To wndSAVEtxt.Size.Width \ 10 : wndSAVEtxt.AppendText("-") : Next
            wndSAVEtxt.AppendText(vbLf)
            cntrI_Det = 0
        Next
        wndSAVEtxt.AppendText(vbLf)

        Return True
    End Function

    ''' <summary>
    ''' Copies each stored zone name into listTEXTSMSmy and selects the first zone's text for
    ''' editing. If there are no name entries it does nothing and returns True. A bad zone number
    ''' shows a warning and returns False.
    ''' </summary>
    Private Function Show_TextSMS_OnScreen() As Boolean
        Dim cnrZ As Integer = 0
        If configDateDevice.sectionConfNameZone.Length > 0 Then
            ' The handler covers both the numZoneSelect assignment and the copy loop, so a zone
            ' number outside the spinner's range or outside listTEXTSMSmy returns False.
            Try
                ' Для внесения в мою таблицу текстовок
                ' for zone8: пока один из вариантов: предпочтительный, остальное зависит от номера зоны, приходящей от сверяемого устройства
                numZoneSelect.Value = configDateDevice.sectionConfNameZone(cnrZ).numZone
                For cnrZ = 1 To configDateDevice.sectionConfNameZone.Length
                    ' numZone is 1-based: zone 5 lands in listTEXTSMSmy(4). When two entries have
                    ' the same zone number, the later one overwrites the earlier.
                    listTEXTSMSmy(configDateDevice.sectionConfNameZone(cnrZ - 1).numZone - 1) = configDateDevice.sectionConfNameZone(cnrZ - 1).textSms
                Next
            Catch e As Exception
                MsgBox(" Внимание! Некорректный номер зоны или текст СМС!!!", MsgBoxStyle.Exclamation)
                Return False
            End Try
            ' Runs only after every copy has succeeded. It shows entry 0, the same entry whose
            ' zone number was put into numZoneSelect.
            newTextSMS.Text = configDateDevice.sectionConfNameZone(0).textSms
        End If

        Return True
    End Function

    ''' <summary>
    ''' Puts each temperature zone's limits into both its labels and its controls, and its enable
    ''' flag into a checkbox. It has no handler and always returns True once every assignment
    ''' succeeds.
    ''' </summary>
    Private Function Show_CtrlTemp() As Boolean
        limMinTemp1.Text = configDateDevice.sectionGSM.u1.thermMin
        limMaxTemp1.Text = configDateDevice.sectionGSM.u1.thermMax
        tbZone1TmprCtrlMin.Value = configDateDevice.sectionGSM.u1.thermMin
        tbZone1TmprCtrlMax.Value = configDateDevice.sectionGSM.u1.thermMax
        isThermosensor1.Checked = configDateDevice.sectionGSM.u1.enabledParam

        limMinTemp2.Text = configDateDevice.sectionGSM.u2.thermMin
        limMaxTemp2.Text = configDateDevice.sectionGSM.u2.thermMax
        tbZone2TmprCtrlMin.Value = configDateDevice.sectionGSM.u2.thermMin
        tbZone2TmprCtrlMax.Value = configDateDevice.sectionGSM.u2.thermMax
        isThermosensor2.Checked = configDateDevice.sectionGSM.u2.enabledParam

        limMinTemp3.Text = configDateDevice.sectionGSM.u3.thermMin
        limMaxTemp3.Text = configDateDevice.sectionGSM.u3.thermMax
        tbZone3TmprCtrlMin.Value = configDateDevice.sectionGSM.u3.thermMin
        tbZone3TmprCtrlMax.Value = configDateDevice.sectionGSM.u3.thermMax
        isThermosensor3.Checked = configDateDevice.sectionGSM.u3.enabledParam

        Return True

    End Function

    ''' <summary>
    ''' indxPultTel is the number of pult phone entries found. The entries shown as table rows and
    ''' as pult fields together should not exceed ten, so while rows plus pult entries are over ten
    ''' this removes rows, at most two.
    ''' </summary>
    Private Sub delStrTelPult(ByVal indxPultTel As Integer)
        Dim j As Integer = 0

        ' Удаляем ненужные строки
        If (indxPultTel > 0) Then
            ' With one pult and 10 rows, 10 + 1 - 10 = 1 removes one row and then stops at 9. With
            ' two pults and 10 rows it removes two, leaving 8. Each pass counts toward the limit
            ' of two even when nothing is removed.
            While tableTel_GrpEvents.RowCount + indxPultTel - 10 > 0 And j < 2
                If tableTel_GrpEvents.RowCount > 8 Then
                    Dim cntrI As Integer = 0
                    ' Looks for the first row whose number cell is blank or "-". Strings.Trim
                    ' turns an empty cell into "", so it counts as blank. If no earlier row
                    ' matches, the scan stops at the last row's index and that row is removed.
                    While cntrI < tableTel_GrpEvents.RowCount - 1
                        If Trim(tableTel_GrpEvents(2, cntrI).Value) = "" Or Trim(tableTel_GrpEvents(2, cntrI).Value) = "-" Then
                            Exit While
                        End If
                        cntrI += 1
                    End While
                    If cntrI = tableTel_GrpEvents.RowCount Then
                        Exit Sub
                    Else
                        tableTel_GrpEvents.Rows.Remove(tableTel_GrpEvents.Rows.Item(cntrI))
                    End If
                End If
                j += 1
            End While
        End If

    End Sub

    ''' <summary>
    ''' Fills telForPult1/2 and tableTel_GrpEvents from sectionGSM.TEL, then sets the device,
    ''' control, password, redial and USSD fields. It returns False after a warning if anything
    ''' throws.
    ''' </summary>
    Private Function Show_TelCall(ByVal isReplace As Boolean) As Boolean
        ' Вывести текст в поле  на экран
        Dim i As Integer = 0
        Dim j As Integer = 0
        Dim tmpIndxRowGrid As Integer = 0
        ' TEL holds ten phone entries, rows 0 to 9.
        Dim MaxLengthInMass As Integer = 10
        Dim cntrPult As Integer = 0

        If (isReplace) Then
            cntrPult = 0
            If telForPult1.Text.Length > 0 Then cntrPult = cntrPult + 1
            If telForPult2.Text.Length > 0 Then cntrPult = cntrPult + 1
            ' Replace mode keeps the pult numbers already typed and scans fewer entries: with both
            ' pult fields filled, only TEL(0) to TEL(7) are read.
            MaxLengthInMass = MaxLengthInMass - cntrPult
        Else
            ' Outside replace mode the pult fields and the table are cleared, so only numbers from
            ' this configuration appear.
            telForPult1.Text = ""
            telForPult2.Text = ""
            tableTel_GrpEvents.Rows.Clear()
        End If
        ' сюда пишем очередную тел строку
        tmpIndxRowGrid = 0
        ' Any exception ends filling at that point, is reported and returns False.
        Try
            For i = 0 To MaxLengthInMass - 1
                ' Проверка на пульт
                If configDateDevice.sectionGSM.TEL(i, 1) = "z" Or configDateDevice.sectionGSM.TEL(i, 1) = "Z" Then
                    ' j counts pult entries. A third or later pult entry is still counted in j but
                    ' has no field to show it.
                    Select Case j
                        Case 0
                            telForPult1.Text = configDateDevice.sectionGSM.TEL(i, 0)
                        Case 1
                            telForPult2.Text = configDateDevice.sectionGSM.TEL(i, 0)
                    End Select
                    j += 1
                Else
                    ' Rows are added only when the table is short, so in replace mode existing
                    ' rows are overwritten in place.
                    If tableTel_GrpEvents.RowCount() < tmpIndxRowGrid + 1 Then
                        tableTel_GrpEvents.Rows.Add()
                        tableTel_GrpEvents.Item(1, tmpIndxRowGrid).Value = i + 1
                    End If
                    tableTel_GrpEvents.Item(1, tmpIndxRowGrid).Value = i + 1
                    ' A "*" number is shown as "-", which delStrTelPult treats as an empty row.
                    If configDateDevice.sectionGSM.TEL(i, 0) = "*" Then
                        tableTel_GrpEvents.Item(2, tmpIndxRowGrid).Value = "-"
                    Else
                        tableTel_GrpEvents.Item(2, tmpIndxRowGrid).Value = configDateDevice.sectionGSM.TEL(i, 0)
                    End If
                    tableTel_GrpEvents.Item(3, tmpIndxRowGrid).Value = configDateDevice.sectionGSM.TEL(i, 1)
                    tableTel_GrpEvents.Item(4, tmpIndxRowGrid).Value = configDateDevice.sectionGSM.TEL(i, 2)
                    tableTel_GrpEvents.Item(5, tmpIndxRowGrid).Value = configDateDevice.sectionGSM.TEL(i, 3)
                    tableTel_GrpEvents.Item(6, tmpIndxRowGrid).Value = configDateDevice.sectionGSM.TEL(i, 4)
                    tableTel_GrpEvents.Item(7, tmpIndxRowGrid).Value = configDateDevice.sectionGSM.TEL(i, 5)
                    tableTel_GrpEvents.Item(8, tmpIndxRowGrid).Value = configDateDevice.sectionGSM.TEL(i, 6)
                    tableTel_GrpEvents.Item(9, tmpIndxRowGrid).Value = configDateDevice.sectionGSM.TEL(i, 7)
                    tableTel_GrpEvents.Item(10, tmpIndxRowGrid).Value = configDateDevice.sectionGSM.TEL(i, 8)
                    ' Field 9 is trimmed before the "#" test, so padded text still sets the
                    ' checkbox.
                    If Trim(configDateDevice.sectionGSM.TEL(i, 9)) = "#" Then
                        tableTel_GrpEvents.Item(11, tmpIndxRowGrid).Value = True
                    Else
                        tableTel_GrpEvents.Item(11, tmpIndxRowGrid).Value = False
                    End If
                    ' Every entry either raises j or tmpIndxRowGrid, so i - j always equals
                    ' tmpIndxRowGrid here and column 12 lands on the same row.
                    tableTel_GrpEvents.Item(12, i - j).Value = configDateDevice.sectionGSM.z0_9(i)
                    tmpIndxRowGrid += 1
                End If

            Next
            ' The checkbox is set whenever a pult entry was found, and always in replace mode.
            If (j > 0 Or isReplace) Then
                isVetta50GSM.Checked = True
            Else
                isVetta50GSM.Checked = False
            End If
            ' Runs after filling so the row count it tests already includes this configuration's
            ' rows.
            delStrTelPult(j)
            ' прибор
            nud_NimDev.Value = configDateDevice.sectionGSM.PRIBOR
            ' управление прибором
            yesInputRing.Checked = configDateDevice.sectionGSM.UPRAV
            ' VB And evaluates both sides, so PAROL.Length is read even when UPRAV is False. PAROL
            ' must not be Nothing, or the handler reports an error. Control stays on only when a
            ' password exists.
            If yesInputRing.Checked And configDateDevice.sectionGSM.PAROL.Length > 0 Then
                yesInputRing.Checked = True
                valuePassword.Text = New String(configDateDevice.sectionGSM.PAROL)
                valueRepeatPasswd.Text = New String(configDateDevice.sectionGSM.PAROL)
            Else
                yesInputRing.Checked = False
                valuePassword.Text = ""
                valueRepeatPasswd.Text = ""
            End If
            ' повтор дозвона
            valueRepeatRings.SelectedIndex = 3 - configDateDevice.sectionGSM.POVTOR
            ' текст USSD-запроса
            uSSD.Text = New String(configDateDevice.sectionGSM.USSD)
            ' Renumbers column 1 as 1..RowCount, replacing the TEL indices written above once rows
            ' have been removed or kept from earlier.
            For i = 1 To tableTel_GrpEvents.RowCount
                tableTel_GrpEvents(1, i - 1).Value = i
            Next
        Catch e As Exception
            MsgBox(" Внимание! Некорректный телефон или параметр дозвона!!!", MsgBoxStyle.Exclamation)
            Return False
        End Try


        Return True
    End Function

    ''' <summary>
    ''' Splits at the first "=" and drops a leading "* " from the name; "* FREQ=3" gives "FREQ" and
    ''' "3". Without "=" the name becomes errorRead and valueParam keeps whatever the caller passed
    ''' in.
    ''' </summary>
    Private Sub ParseReadLine(ByVal inString As String, ByRef nameParam As String, ByRef valueParam As String)
        Dim index As Integer = 0
        ' Разбор строки типа "nameParam=valueParam"
        ' распознаем знак-разделитель, при наличии запишем наименование и значение, при отсутствии - признак ошибки
        index = InStr(inString, "=", CompareMethod.Text)
        If index < 1 Then
            nameParam = errorRead
            Exit Sub
        Else
            nameParam = Mid(inString, 1, index - 1)
            ' Both characters are read because And does not short-circuit, so a name shorter than
            ' two characters ("=5" or "A=1") throws here.
            If nameParam(0) = "*" And nameParam(1) = " " Then nameParam = Mid(nameParam, 3, nameParam.Length)
            valueParam = Mid(inString, index + 1, inString.Length)
        End If
    End Sub

    ''' <summary>
    ''' Same split as ParseReadLine, but the parameter number is taken from the name after its first
    ''' lenNameParam characters. It has no check for a missing "=".
    ''' </summary>
    Private Sub ParseReadLineDetSirRem(ByVal inString As String, ByRef nameParam As String, ByRef valueParam As String, ByVal lenNameParam As Integer, ByRef numParam_ As String)
        Dim index As Integer = 0
        ' Разбор строки типа "nameParam=valueParam"
        ' по длине наименования параметра выделяем его номер
        index = InStr(inString, "=", CompareMethod.Text)
        ' With no "=", index is 0 and Mid gets a length of -1, which throws, so callers must pass
        ' a line containing "=".
        nameParam = Mid(inString, 1, index - 1)
        If nameParam(0) = "*" And nameParam(1) = " " Then nameParam = Mid(nameParam, 3, nameParam.Length)
        valueParam = Mid(inString, index + 1, inString.Length)
        ' "DET12=1,3" with lenNameParam 3 gives numParam_ "12"; nameParam itself keeps the digits
        ' ("DET12").
        numParam_ = Mid(nameParam, lenNameParam + 1)
    End Sub

    ''' <summary>
    ''' Splits at the first comma: "1,3" gives "1" and "3", and ",3" gives an empty first value.
    ''' Without a comma, Mid gets a length of -1 and throws.
    ''' </summary>
    Private Sub ParseLine_Val_Val(ByVal inString As String, ByRef valueParam1 As String, ByRef valueParam2 As String)
        Dim index As Integer = 0
        ' Разбор строки типа "value1,value2"
        index = InStr(inString, ",", CompareMethod.Text)
        valueParam1 = Mid(inString, 1, index - 1)
        valueParam2 = Mid(inString, index + 1, inString.Length)
    End Sub

    ''' <summary>
    ''' Stores one PK-section value by exact, case-sensitive name and returns 0. An unknown name
    ''' shows a warning and returns -1 without changing anything.
    ''' </summary>
    Private Function SaveReadParPKInArr(ByVal nameParam As String, ByVal valueParam As String) As Integer
        Select Case nameParam

            Case "TYPE"
                ' CByte throws on non-numeric text or on values above 255; nothing here catches
                ' it, so the caller sees the exception.
                configDateDevice.sectionPK.headPK.TYPE = CByte(valueParam)
            Case "SUBTYPE"
                configDateDevice.sectionPK.headPK.SUBTYPE = CByte(valueParam)
            Case "SVER"
                configDateDevice.sectionPK.headPK.SVER = CByte(valueParam)
            Case "SREV"
                configDateDevice.sectionPK.headPK.SREV = CByte(valueParam)
            Case "HVER"
                configDateDevice.sectionPK.headPK.HVER = CByte(valueParam)
            Case "HREV"
                configDateDevice.sectionPK.headPK.HREV = CByte(valueParam)

            Case "FREQ"
                configDateDevice.sectionPK.FREQ = CByte(valueParam)
            Case "INT"
                configDateDevice.sectionPK.INT = CByte(valueParam)
            Case "RELAY"
                ' CBool accepts "True"/"False" and numeric strings, where "0" is False and any
                ' other number is True.
                configDateDevice.sectionPK.RELAY = CBool(valueParam)
            Case "DELAY"
                configDateDevice.sectionPK.DELAY = CBool(valueParam)
            Case "LIVE"
                configDateDevice.sectionPK.LIVE = CByte(valueParam)
            Case "ALERT"
                configDateDevice.sectionPK.ALERT = CByte(valueParam)
            Case "LACTRL"
                configDateDevice.sectionPK.LACTRL = CByte(valueParam)

            Case Else
                MsgBox(" Внимание! Параметр " + nameParam + " секции PK, не является зарегистрированным, описание его отсутствует в конфигурационном файле!!!", MsgBoxStyle.Exclamation)
                Return -1
        End Select
        Return 0
    End Function

    ''' <summary>
    ''' countParam is the 1-based running count of detectors read so far; the entry is written at
    ''' countParam - 1. numParam is the number taken from the "DETn" name.
    ''' </summary>
    Private Function SaveReadParDetectorInArr(ByVal nameParam As String, ByVal valueParam1 As String, ByVal valueParam2 As String, _
                   ByVal countParam As Integer, ByVal numParam As Integer) As Integer
        ' Сохранение в массив текущих строк параметров
        Select Case nameParam
            Case "DET"
                ' ReDim Preserve keeps earlier detectors and sizes the array to exactly countParam
                ' entries. countParam must be at least 1, since 0 would make an empty array and
                ' then index -1.
                ReDim Preserve configDateDevice.sectionDetect(countParam - 1)
                configDateDevice.sectionDetect(countParam - 1).detName = CByte(valueParam1)
                configDateDevice.sectionDetect(countParam - 1).numZone = valueParam2
                configDateDevice.sectionDetect(countParam - 1).numDET = CStr(numParam)

            Case Else
                MsgBox(" Внимание! Параметр " + nameParam + " секции PK, не является зарегистрированным, описание его отсутствует в конфигурационном файле!!!", MsgBoxStyle.Exclamation)
                Return -1
        End Select
        Return 0
    End Function

    ''' <summary>
    ''' Stores one GSM-section value and returns 0, or warns and returns -1 for an unknown name.
    ''' fields is split up front for the TEL and U cases.
    ''' </summary>
    Private Function SaveReadParGSMInArr(ByVal nameParam As String, ByVal valueParam As String) As Integer
        Dim fields() As String = Split(valueParam, ",")
        ' Like "TEL#" matches TEL followed by exactly one digit, so TEL0 to TEL9 reach this branch
        ' and "TEL10" falls through to the unknown-name warning.
        If nameParam Like "TEL#" Then
            ' "TELn=номер,гр.1,...,гр.8,#": телефон n (0..9); у номера пульта все группы "Z"
            For k As Integer = 0 To Math.Min(fields.Length, 10) - 1
                configDateDevice.sectionGSM.TEL(CInt(Mid(nameParam, 4)), k) = Trim(fields(k))
            Next
            Return 0
        End If
        ' "Z#" needs a single digit after Z, so names such as "ZONE3" never match here.
        If nameParam Like "Z#" Then
            ' "Zn=зона": зона телефона n ("-" - любая)
            configDateDevice.sectionGSM.z0_9(CInt(Mid(nameParam, 2))) = Trim(valueParam)
            Return 0
        End If
        Select Case nameParam
            Case "PRIBOR"
                configDateDevice.sectionGSM.PRIBOR = CInt(valueParam)
            Case "UPRAV"
                configDateDevice.sectionGSM.UPRAV = CBool(valueParam)
            Case "PAROL"
                configDateDevice.sectionGSM.PAROL = Trim(valueParam).ToCharArray()
            Case "POVTOR"
                configDateDevice.sectionGSM.POVTOR = CInt(valueParam)
            Case "USSD"
                configDateDevice.sectionGSM.USSD = Trim(valueParam).ToCharArray()
            Case "U1", "U2", "U3"
                ' "Un=вкл,мин,макс": зона температурного контроля n
                Dim zone As StructThermZone
                ' "U2=True,5,30" stores enabled True, minimum 5 and maximum 30. Fewer than three
                ' fields throws an index error that this function does not catch.
                zone.enabledParam = CBool(fields(0))
                zone.thermMin = CInt(fields(1))
                zone.thermMax = CInt(fields(2))
                Select Case nameParam
                    Case "U1" : configDateDevice.sectionGSM.u1 = zone
                    Case "U2" : configDateDevice.sectionGSM.u2 = zone
                    Case "U3" : configDateDevice.sectionGSM.u3 = zone
                End Select
            Case Else
                MsgBox(" Внимание! Параметр " + nameParam + " секции GSM, не является зарегистрированным, описание его отсутствует в конфигурационном файле!!!", MsgBoxStyle.Exclamation)
                Return -1
        End Select
        Return 0
    End Function

    ''' <summary>
    ''' Same growth rule as detectors: the siren is written at countParam - 1 after ReDim Preserve,
    ''' and numParam comes from the "SIRn" name.
    ''' </summary>
    Private Function SaveReadParSirenInArr(ByVal nameParam As String, ByVal valueParam1 As String, ByVal valueParam2 As String, _
                   ByVal countParam As Integer, ByVal numParam As Integer) As Integer
        ' "SIRn=вид,зона"
        Select Case nameParam
            Case "SIR"
                ReDim Preserve configDateDevice.sectionSir(countParam - 1)
                configDateDevice.sectionSir(countParam - 1).sirName = CByte(valueParam1)
                configDateDevice.sectionSir(countParam - 1).numZone = valueParam2
                configDateDevice.sectionSir(countParam - 1).numSIR = CStr(numParam)

            Case Else
                MsgBox(" Внимание! Параметр " + nameParam + " секции оповещателей, не является зарегистрированным, описание его отсутствует в конфигурационном файле!!!", MsgBoxStyle.Exclamation)
                Return -1
        End Select
        Return 0
    End Function

    ''' <summary>
    ''' Same growth rule as detectors. The hex mask is stored unparsed and is only converted when
    ''' the report is built.
    ''' </summary>
    Private Function SaveReadParKeychainInArr(ByVal nameParam As String, ByVal valueParam1 As String, ByVal valueParam2 As String, _
                   ByVal countParam As Integer, ByVal numParam As Integer) As Integer
        ' "REMn=вид,маска зон 1..16 (hex)"
        Select Case nameParam
            Case "REM"
                ReDim Preserve configDateDevice.sectionKeychain(countParam - 1)
                configDateDevice.sectionKeychain(countParam - 1).keychainName = CByte(valueParam1)
                ' Kept as text; Show_SAVETXT_OnScreen parses it with Convert.ToInt16(…, 16) and
                ' reads one bit per zone.
                configDateDevice.sectionKeychain(countParam - 1).maskZon1_16 = valueParam2
                configDateDevice.sectionKeychain(countParam - 1).numKeychain = CStr(numParam)

            Case Else
                MsgBox(" Внимание! Параметр " + nameParam + " секции брелков, не является зарегистрированным, описание его отсутствует в конфигурационном файле!!!", MsgBoxStyle.Exclamation)
                Return -1
        End Select
        Return 0
    End Function

    ''' <summary>
    ''' Same growth rule as detectors. keyID and the hex zone mask are stored as the raw strings
    ''' from the line.
    ''' </summary>
    Private Function SaveReadParKeyInArr(ByVal nameParam As String, ByVal valueParam1 As String, ByVal valueParam2 As String, _
                   ByVal countParam As Integer, ByVal numParam As Integer) As Integer
        ' "TMn=код ключа,маска зон 1..16 (hex)"
        Select Case nameParam
            Case "TM"
                ReDim Preserve configDateDevice.sectionKey(countParam - 1)
                configDateDevice.sectionKey(countParam - 1).keyID = valueParam1
                configDateDevice.sectionKey(countParam - 1).maskZon1_16 = valueParam2
                configDateDevice.sectionKey(countParam - 1).numKey = CStr(numParam)

            Case Else
                MsgBox(" Внимание! Параметр " + nameParam + " секции ключей ТМ, не является зарегистрированным, описание его отсутствует в конфигурационном файле!!!", MsgBoxStyle.Exclamation)
                Return -1
        End Select
        Return 0
    End Function

    ''' <summary>
    ''' Only updates the text of an existing sectionConfNameZone entry; it never adds one, so the
    ''' zone numbers must already be in place. "ZONE12" compares "12" with CStr(numZone). A name
    ''' that does not match, or a zone without an entry, warns and returns -1.
    ''' </summary>
    Private Function SaveReadParSMSInArr(ByVal nameParam As String, ByVal valueParam As String) As Integer
        ' "ZONEn=текст смс (имя) зоны n"
        If nameParam Like "ZONE#*" Then
            For i As Integer = 0 To configDateDevice.sectionConfNameZone.Length - 1
                If CStr(configDateDevice.sectionConfNameZone(i).numZone) = Mid(nameParam, 5) Then
                    configDateDevice.sectionConfNameZone(i).textSms = valueParam
                    Return 0
                End If
            Next
        End If
        MsgBox(" Внимание! Параметр " + nameParam + " секции имен зон, не является зарегистрированным, описание его отсутствует в конфигурационном файле!!!", MsgBoxStyle.Exclamation)
        Return -1
    End Function

End Class
