' Loads the device configuration from CFG\SAVE.TXT on the device disk into configDateDevice,
' checks its header against the supported type and version range, and fills the form from it. It
' also writes the edited configuration back as CFG\LOAD.TXT. The file is split into sections by
' fixed header lines, and ReadFileConf hands each following line to that section's parser and
' saver until the next header. configDateDevice is the shared state: ReadFileConf rebuilds it, and
' WriteFileConf reads it for the header, detectors, sirens, keychains and keys, while it takes
' phones, pult numbers, extra parameters, temperatures and zone texts straight from the controls.
' Recording runs in order: find the device, run a version-only check, delete SAVE.TXT, write
' LOAD.TXT, wait for the device, then read SAVE.TXT in full.
Imports System.IO
Imports System.Text
Imports System.Environment
Imports System.Runtime.InteropServices.Marshal
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports System.Math
Imports System.Deployment.Application


Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The zone-names section treats a parsed parameter name equal to this text as a broken line
    ''' and stops the whole read with a message; no other section compares against it.
    ''' </summary>
    Private Const errorRead As String = "error"

    ' Наибольшая длина номера телефона
    Private Const maxLengthTelefWDiv As Integer = 15
    ' Индекс последней зоны (зоны 0..15) и последнего бита маски зон
    Private Const maxIndxZone As Integer = 15
    ' Границы ползунков температуры
    Private Const maxTemp As Integer = 99
    Private Const minTemp As Integer = -99

    ' Число столбцов в строке текста конфигурации: основной вывод, ключи по зонам, брелки по зонам
    Private paramInStr As Integer = 7
    Private paramInStrKZ As Integer = 19
    Private paramInStrKC As Integer = 19

    ' Виды устройств: (код, печатное имя); строка = номер вида - 1
    Private ReadOnly codeSourceSensor(,) As String = { _
        {"1", "ИК"}, {"2", "СМК"}, {"3", "Дымовой"}, {"4", "Тепловой"}, {"5", "Протечка"}, _
        {"6", "Разбитие"}, {"7", "Сирена"}, {"8", "Брелок"}, {"9", "Кнопка"}}

    ' Текст смс (имя) каждой зоны, индекс = номер зоны - 1
    Private listTEXTSMSmy(maxIndxZone) As String

    ''' <summary>
    ''' Rebuilt by every call to ReadFileConf, including version-only calls, and read by
    ''' WriteFileConf; btnRecording_Click saves it before a version-only read and puts it back
    ''' afterwards.
    ''' </summary>
    Private configDateDevice As StructConfigDateDevice

    ''' <summary>
    ''' Returns False when the path is blank, when no section header appears before the end of the
    ''' file, when a zone-name line fails to parse, or on an IOException. With onlyCheckVerRev set,
    ''' it stops after the header check and returns that result, leaving the form untouched but
    ''' configDateDevice refilled. Otherwise it returns the result of Show_TelCall.
    ''' </summary>
    Private Function ReadFileConf(ByVal pathToDisc As String, ByVal onlyCheckVerRev As Boolean) As Boolean
        Dim lenNameParam As Integer
        Dim RetText, lineRead, nameSection, ParameterName, ParameterValue, ParameterName2, ParameterValue2 As String
        ' Per-section counters of data lines. The first detector, siren, keychain or key line gets
        ' 1, and a counter carries on if its section header appears again later in the file.
        Dim lineNoDet As Integer = 0
        Dim lineNoSir As Integer = 0
        Dim lineNoKeyChain As Integer = 0
        Dim lineNoKey As Integer = 0
        nameSection = ""

        lenNameParam = 0

        Dim i As Integer
        Dim check As Boolean = True

        ' Makes the zone-name reset happen only once per read, on the first entry to that section.
        Dim resetNameZone As Boolean = True

        ' btnReading_Click passes an empty path when no device disk is found, so this message is
        ' the no-device case for reading.
        If Trim(pathToDisc) = "" Then
            MsgBox(" Не определен путь до прибора!", MsgBoxStyle.Critical, "")
            Return False
        End If
        ' The dialog is never shown here; its FileName only carries the path to the StreamReader
        ' below.
        OpenFileDialog1.InitialDirectory = pathToDisc
        OpenFileDialog1.FileName = pathToDisc

        Try
            ' Code page 1251 is the Windows Cyrillic encoding, the same one WriteFileConf uses, so
            ' the Russian header lines compare equal after a write and read round trip.
            Using ioFile As New StreamReader(OpenFileDialog1.FileName, System.Text.Encoding.GetEncoding(1251))
                lineRead = ""
                ' Skips every line before the first recognised header. Reaching end of file here
                ' leaves through Exit Function, so the function returns its default value, False.
                While True
                    lineRead = ioFile.ReadLine
                    If lineRead Is Nothing Then
                        MsgBox(" Внимание! Неверный формат входного файла!", MsgBoxStyle.Exclamation, "")
                        Exit Function
                    End If

                    ' Only these seven exact header texts, compared after trimming, open a
                    ' section.
                    If (Trim(lineRead) = "**** Конфигурация GSM модуля ****") Or (Trim(lineRead) = "**** Конфигурация извещателей ****") Or (Trim(lineRead) = "**** Конфигурация приемно-контрольного прибора ****") Or (Trim(lineRead) = "**** Конфигурация оповещателей ****") Or (Trim(lineRead) = "**** Конфигурация брелков ****") Or (Trim(lineRead) = "**** Конфигурация ключей ТМ ****") Or (Trim(lineRead) = "**** Конфигурация имен зон ****") Then
                        nameSection = Trim(lineRead)
                        Exit While
                    End If
                End While

                ' The structure is rebuilt only after a header has been found, so a file without
                ' any header leaves configDateDevice as it was.
                CreateStructConfigDateDevice(configDateDevice)

                ' Each pass reads one line under the current section. A line equal to another
                ' header switches nameSection, and the next pass reads under the new section; any
                ' other line is parsed and handed to that section's saver.
                While lineRead IsNot Nothing
                    Select Case nameSection
                        Case "**** Конфигурация GSM модуля ****"
                            lineRead = ioFile.ReadLine

                            ' In Visual Basic, comparing a string to Nothing with = is also true
                            ' for an empty string, so a blank line ends reading just as end of
                            ' file does.
                            If lineRead = Nothing Then Exit While

                            ' Each case lists the six other headers. A line equal to one of them
                            ' switches section and is not parsed as a parameter.
                            If (Trim(lineRead) = "**** Конфигурация приемно-контрольного прибора ****") Or (Trim(lineRead) = "**** Конфигурация извещателей ****") Or (Trim(lineRead) = "**** Конфигурация оповещателей ****") Or (Trim(lineRead) = "**** Конфигурация брелков ****") Or (Trim(lineRead) = "**** Конфигурация ключей ТМ ****") Or (Trim(lineRead) = "**** Конфигурация имен зон ****") Then
                                nameSection = Trim(lineRead)
                            Else 'штатный случай - в заголовке определяется "приемно-контрольный прибор", "извещатель" и т.д.
                                ParameterName = ""
                                ParameterValue = ""

                                ParseReadLine(Trim(lineRead), ParameterName, ParameterValue)
                                ' A nonzero return from the saver triggers nothing here, and
                                ' reading continues with the next line.
                                If SaveReadParGSMInArr(ParameterName, ParameterValue) <> 0 Then 'передаем обработку в другие процедуры
                                End If
                            End If

                        Case "**** Конфигурация приемно-контрольного прибора ****"
                            lineRead = ioFile.ReadLine

                            If lineRead = Nothing Then Exit While

                            If (Trim(lineRead) = "**** Конфигурация извещателей ****") Or (Trim(lineRead) = "**** Конфигурация оповещателей ****") Or (Trim(lineRead) = "**** Конфигурация брелков ****") Or (Trim(lineRead) = "**** Конфигурация ключей ТМ ****") Or (Trim(lineRead) = "**** Конфигурация GSM модуля ****") Or (Trim(lineRead) = "**** Конфигурация имен зон ****") Then
                                nameSection = Trim(lineRead)
                            Else 'штатный случай - в заголовке определяется "приемно-контрольный прибор", "извещатель" и т.д.
                                ParameterName = ""
                                ParameterValue = ""

                                ParseReadLine(Trim(lineRead), ParameterName, ParameterValue)

                                SaveReadParPKInArr(ParameterName, ParameterValue)

                            End If

                        Case "**** Конфигурация извещателей ****"
                            ' The names DET, SIR and REM are three characters long; TM is two.
                            lenNameParam = 3
                            lineRead = ioFile.ReadLine
                            If lineRead = Nothing Then Exit While
                            If (Trim(lineRead) = "**** Конфигурация приемно-контрольного прибора ****") Or (Trim(lineRead) = "**** Конфигурация оповещателей ****") Or (Trim(lineRead) = "**** Конфигурация брелков ****") Or (Trim(lineRead) = "**** Конфигурация ключей ТМ ****") Or (Trim(lineRead) = "**** Конфигурация GSM модуля ****") Or (Trim(lineRead) = "**** Конфигурация имен зон ****") Then
                                nameSection = Trim(lineRead)
                            Else 'штатный случай - в заголовке определяется "приемно-контрольный прибор", "извещатель" и т.д.
                                lineNoDet = lineNoDet + 1
                                ParameterName = ""
                                ParameterValue = ""
                                ParameterName2 = ""
                                ParameterValue2 = ""
                                RetText = ""
                                ' Data lines have the form WriteFileConf writes: a prefix and a
                                ' number, then '=', then two comma-separated values.
                                ' ParseLine_Val_Val splits the value part into ParameterName2 and
                                ' ParameterValue2, and RetText is converted to Integer and passed
                                ' on together with the running line counter.
                                ParseReadLineDetSirRem(Trim(lineRead), ParameterName, ParameterValue, lenNameParam, RetText)
                                ParseLine_Val_Val(ParameterValue, ParameterName2, ParameterValue2)

                                ' Only the first three characters of the name reach the saver, so
                                ' "DET12" is passed as "DET".
                                If SaveReadParDetectorInArr(Mid(ParameterName, 1, 3), ParameterName2, ParameterValue2, lineNoDet, CType(RetText, Integer)) <> 0 Then
                                End If
                            End If

                        Case "**** Конфигурация оповещателей ****"
                            lenNameParam = 3
                            lineRead = ioFile.ReadLine
                            If lineRead = Nothing Then Exit While
                            If (Trim(lineRead) = "**** Конфигурация приемно-контрольного прибора ****") Or (Trim(lineRead) = "**** Конфигурация извещателей ****") Or (Trim(lineRead) = "**** Конфигурация брелков ****") Or (Trim(lineRead) = "**** Конфигурация ключей ТМ ****") Or (Trim(lineRead) = "**** Конфигурация GSM модуля ****") Or (Trim(lineRead) = "**** Конфигурация имен зон ****") Then
                                nameSection = Trim(lineRead)
                            Else 'штатный случай - в заголовке определяется "приемно-контрольный прибор", "извещатель" и т.д.
                                lineNoSir = lineNoSir + 1
                                ParameterName = ""
                                ParameterValue = ""
                                ParameterName2 = ""
                                ParameterValue2 = ""
                                RetText = ""
                                ParseReadLineDetSirRem(Trim(lineRead), ParameterName, ParameterValue, lenNameParam, RetText)
                                ParseLine_Val_Val(ParameterValue, ParameterName2, ParameterValue2)

                                If SaveReadParSirenInArr(Mid(ParameterName, 1, 3), ParameterName2, ParameterValue2, lineNoSir, CType(RetText, Integer)) <> 0 Then
                                End If
                            End If

                        Case "**** Конфигурация брелков ****"
                            lenNameParam = 3
                            lineRead = ioFile.ReadLine
                            If lineRead = Nothing Then Exit While
                            If (Trim(lineRead) = "**** Конфигурация приемно-контрольного прибора ****") Or (Trim(lineRead) = "**** Конфигурация извещателей ****") Or (Trim(lineRead) = "**** Конфигурация оповещателей ****") Or (Trim(lineRead) = "**** Конфигурация ключей ТМ ****") Or (Trim(lineRead) = "**** Конфигурация GSM модуля ****") Or (Trim(lineRead) = "**** Конфигурация имен зон ****") Then
                                nameSection = Trim(lineRead)
                            Else 'штатный случай - в заголовке определяется "приемно-контрольный прибор", "извещатель" и т.д.
                                lineNoKeyChain = lineNoKeyChain + 1
                                ParameterName = ""
                                ParameterValue = ""
                                ParameterName2 = ""
                                ParameterValue2 = ""
                                RetText = ""
                                ParseReadLineDetSirRem(Trim(lineRead), ParameterName, ParameterValue, lenNameParam, RetText)
                                ParseLine_Val_Val(ParameterValue, ParameterName2, ParameterValue2)

                                If SaveReadParKeychainInArr(Mid(ParameterName, 1, 3), ParameterName2, ParameterValue2, lineNoKeyChain, CType(RetText, Integer)) <> 0 Then
                                End If
                            End If

                        Case "**** Конфигурация ключей ТМ ****"
                            lenNameParam = 2
                            lineRead = ioFile.ReadLine
                            If lineRead = Nothing Then Exit While
                            If (Trim(lineRead) = "**** Конфигурация приемно-контрольного прибора ****") Or (Trim(lineRead) = "**** Конфигурация извещателей ****") Or (Trim(lineRead) = "**** Конфигурация оповещателей ****") Or (Trim(lineRead) = "**** Конфигурация брелков ****") Or (Trim(lineRead) = "**** Конфигурация GSM модуля ****") Or (Trim(lineRead) = "**** Конфигурация имен зон ****") Then
                                nameSection = Trim(lineRead)
                            Else 'штатный случай - в заголовке определяется "приемно-контрольный прибор", "извещатель" и т.д.
                                lineNoKey = lineNoKey + 1
                                ParameterName = ""
                                ParameterValue = ""
                                ParameterName2 = ""
                                ParameterValue2 = ""
                                RetText = ""
                                ParseReadLineDetSirRem(Trim(lineRead), ParameterName, ParameterValue, lenNameParam, RetText)
                                ParseLine_Val_Val(ParameterValue, ParameterName2, ParameterValue2)

                                ' TM keys use a two-character prefix, so "TM5" is passed as "TM".
                                SaveReadParKeyInArr(Mid(ParameterName, 1, 2), ParameterName2, ParameterValue2, lineNoKey, CType(RetText, Integer))
                            End If
                        Case "**** Конфигурация имен зон ****"
                            ' resetNameZone starts True, so every textSms is set to "0" once, on
                            ' the first entry to the zone names section. Zones the file does not
                            ' list keep "0", and a repeated section does not reset them.
                            If resetNameZone Then 'обнулим массив
                                For i = 0 To configDateDevice.sectionConfNameZone.Length - 1
                                    configDateDevice.sectionConfNameZone(i).textSms = "0"
                                Next
                                resetNameZone = False
                            End If
                            lineRead = ioFile.ReadLine
                            If lineRead = Nothing Then Exit While
                            If (Trim(lineRead) = "**** Конфигурация приемно-контрольного прибора ****") Or (Trim(lineRead) = "**** Конфигурация GSM модуля ****") Or (Trim(lineRead) = "**** Конфигурация извещателей ****") Or (Trim(lineRead) = "**** Конфигурация оповещателей ****") Or (Trim(lineRead) = "**** Конфигурация брелков ****") Or (Trim(lineRead) = "**** Конфигурация ключей ТМ ****") Then
                                nameSection = Trim(lineRead)
                            Else 'штатный случай - в заголовке определяется "приемно-контрольный прибор", "извещатель" и т.д.
                                ParameterName = ""
                                ParameterValue = ""
                                ParseReadLine(Trim(lineRead), ParameterName, ParameterValue)
                                ' Only this section checks for errorRead. Returning here leaves
                                ' configDateDevice partly filled and the form not refreshed.
                                If (ParameterName = errorRead) Then 'Сообщение о ошибке в файле
                                    MsgBox("Внимание! Неудачное прочтение данных. Ошибка в файле конфигурации. Возможно испорчен файл. Ошибочный параметр: '" & Trim(lineRead) & "'", MsgBoxStyle.Critical, "")
                                    Return False
                                Else
                                    SaveReadParSMSInArr(ParameterName, ParameterValue)
                                End If
                            End If
                    End Select
                End While
            End Using

        Catch exc As IOException 'на случай выёма диска или еще чего
            ' A missing SAVE.TXT or a removed disk ends up here, because FileNotFoundException
            ' derives from IOException, and the full exception text is shown.
            MsgBox(exc.ToString)
            Return False
        End Try

        ' The supported range is given in the order checkVERAndREVConfig documents: type 1,
        ' subtype 2, software from 1.2, board from 1.2, software up to 2.1. Packed as version *
        ' 256 + revision, the software range runs from 258 to 513.
        Dim buffComponentsScalt As Byte()
        ReDim buffComponentsScalt(7)
        buffComponentsScalt(0) = 1
        buffComponentsScalt(1) = 2
        buffComponentsScalt(2) = 1
        buffComponentsScalt(3) = 2
        buffComponentsScalt(4) = 1
        buffComponentsScalt(5) = 2
        buffComponentsScalt(6) = 2
        buffComponentsScalt(7) = 1

        Dim retValueStr As String
        ' The check uses the header fields just read from the file. A mismatch shows the returned
        ' text and sets check to False, but a full read still goes on to fill the form.
        retValueStr = checkVERAndREVConfig(buffComponentsScalt)
        If retValueStr <> "" Then
            check = False
            MsgBox(retValueStr & " Смените программу (возможно требуется скачать новую версию с сайта НПП MIRAVIO) или прибор!", MsgBoxStyle.Critical, "")
        End If
        ' Version-only mode returns here, before onPult and the screen are refreshed, but
        ' configDateDevice has already been rebuilt from the file.
        If onlyCheckVerRev Then Return check

        ' onPult is reset to an empty array, then lists each TEL slot whose columns 1 to 7 all
        ' hold "Z". For example, if only slots 8 and 9 are like that, onPult ends as {8, 9}.
        ' WriteFileConf writes pult numbers in this all-"Z" form.
        ReDim configDateDevice.sectionGSM.onPult(-1)
        Dim flagEmpty As Boolean = True
        For i = 0 To 9
            flagEmpty = True
            For j As Integer = 0 To 6
                If configDateDevice.sectionGSM.TEL(i, 1 + j) <> "Z" Then flagEmpty = False
            Next j
            If flagEmpty Then
                ReDim Preserve configDateDevice.sectionGSM.onPult(configDateDevice.sectionGSM.onPult.Length)
                configDateDevice.sectionGSM.onPult(configDateDevice.sectionGSM.onPult.Length - 1) = CType(i, Byte)
            End If
        Next i

        ' The text box is cleared so that Show_SAVETXT_OnScreen fills it from scratch rather than
        ' appending.
        wndSAVEtxt.Clear()
        Dim retVal As Boolean
        retVal = Show_SAVETXT_OnScreen()
        retVal = Show_TextSMS_OnScreen()
        retVal = Show_CtrlTemp()
        retVal = Show_TelCall(False)

        ' This message is shown whatever the version check returned, but not after Show_TelCall
        ' reported a failure.
        If retVal Then MsgBox(" Конфигурация успешно прочитана из прибора! ", MsgBoxStyle.OkOnly, "")

        ' Tooltips are built only when the phone table has rows after the refresh.
        If tableTel_GrpEvents.RowCount > 0 Then
            createToolTipText()
        End If

        Return retVal
    End Function

    ''' <summary>
    ''' Корень диска прибора с разделителем в конце, или "" если прибор не подключён. Папка из
    ''' настройки pathToDevice заменяет поиск; иначе прибор - съёмный диск с папкой CFG.
    ''' </summary>
    Friend Function getPathToDeviceVSPKGSM() As String
        Dim root As String = My.Settings.pathToDevice
        If Trim(root) = "" Then
            root = ""
            For Each drive As DriveInfo In DriveInfo.GetDrives()
                ' The first removable drive that is ready and has a CFG folder at its root is
                ' used, in the order GetDrives returns the drives.
                If drive.DriveType = DriveType.Removable AndAlso drive.IsReady AndAlso Directory.Exists(Path.Combine(drive.RootDirectory.FullName, "CFG")) Then
                    root = drive.RootDirectory.FullName
                    Exit For
                End If
            Next
        End If
        ' A configured path that no longer exists is treated the same as no device.
        If root = "" OrElse Not Directory.Exists(root) Then Return ""
        ' The trailing separator lets callers append "CFG\SAVE.TXT" directly; D:\ stays as it is,
        ' and a setting of E:\dev becomes E:\dev\.
        If Not root.EndsWith(Path.DirectorySeparatorChar) Then root = root & Path.DirectorySeparatorChar
        Return root
    End Function

    ' Корень диска прибора; без прибора - сообщение, как в WaitRestartDevice_Load, и ""
    Private Function getPathToDeviceOrWarn() As String
        Dim root As String = getPathToDeviceVSPKGSM()
        If root = "" Then MsgBox("Внимание! Прибор не подключён! Перед началом работы с прибором, подключите его.", vbCritical, "Внимание!")
        Return root
    End Function

    ''' <summary>
    ''' Сверяет заголовок ПКП с тем, что поддерживает программа: buff(0) тип, buff(1) подтип,
    ''' buff(2..3) наименьшая версия.ревизия ПО, buff(4..5) наименьшая версия.ревизия платы,
    ''' buff(6..7) наибольшая версия.ревизия ПО. Возвращает "" или текст несоответствия.
    ''' </summary>
    Private Function checkVERAndREVConfig(ByVal buff As Byte()) As String
        Dim head As StructHeadPK = configDateDevice.sectionPK.headPK
        ' Version and revision are packed into one number so a single comparison orders them;
        ' software 1.5 gives 1 * 256 + 5 = 261, which lies inside 258 to 513.
        Dim soft As Integer = head.SVER * 256 + head.SREV
        ' The checks run in order (type, then software, then board), and only the first mismatch
        ' found is returned.
        If head.TYPE <> buff(0) Or head.SUBTYPE <> buff(1) Then
            Return "Тип прибора " & head.TYPE & "." & head.SUBTYPE & " не поддерживается программой (нужен " & buff(0) & "." & buff(1) & ")."
        End If
        If soft < buff(2) * 256 + buff(3) Or soft > buff(6) * 256 + buff(7) Then
            Return "Версия ПО прибора " & head.SVER & "." & head.SREV & " не поддерживается программой (от " & buff(2) & "." & buff(3) & " до " & buff(6) & "." & buff(7) & ")."
        End If
        ' The board version has only a lower limit; nothing bounds it from above.
        If head.HVER * 256 + head.HREV < buff(4) * 256 + buff(5) Then
            Return "Версия платы прибора " & head.HVER & "." & head.HREV & " не поддерживается программой (от " & buff(4) & "." & buff(5) & ")."
        End If
        Return ""
    End Function

    ' Всплывающие подсказки ячеек групп: событие группы и способ передачи
    Private Sub createToolTipText()
        ' Columns 3 to 10 are the eight group columns. Each cell's tooltip is the column's
        ' tooltip, then ": ", then the delivery mode, and an empty cell (CStr of Nothing gives "")
        ' falls to the last case.
        For Each row As DataGridViewRow In tableTel_GrpEvents.Rows
            For col As Integer = 3 To 10
                Dim how As String
                Select Case Trim(CStr(row.Cells(col).Value))
                    Case "S" : how = "SMS"
                    Case "V" : how = "речевое сообщение"
                    Case "W" : how = "SMS и речевое сообщение"
                    Case Else : how = "сообщения не передаются"
                End Select
                row.Cells(col).ToolTipText = tableTel_GrpEvents.Columns(col).ToolTipText & ": " & how
            Next
        Next
    End Sub

    Private Sub btnReading_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReading.Click
        Dim pathToFile As String = getPathToDeviceVSPKGSM()
        ' With no device found, the path stays empty and ReadFileConf reports it. The record
        ' button is enabled only after a successful read, and the journal opens only when the
        ' auto-show box is checked.
        If pathToFile <> "" Then pathToFile = pathToFile & "CFG\SAVE.TXT"
        If ReadFileConf(pathToFile, False) Then
            btnRecording.Enabled = True
            If chbAutoShow.Checked Then showJournal()
        End If
    End Sub

    ''' <summary>
    ''' Записывает конфигурацию в файл в формате, который читает ReadFileConf: телефоны, пульт,
    ''' дополнительные параметры, температура и тексты смс - с экрана, остальное - из configDateDevice.
    ''' </summary>
    Private Sub WriteFileConf(ByVal pathToFile As String)
        ' False overwrites any existing file. Lines end with CRLF and use the same code page 1251
        ' that ReadFileConf reads.
        Using ioFile As New StreamWriter(pathToFile, False, System.Text.Encoding.GetEncoding(1251))
            ioFile.NewLine = vbCrLf
            ' This section is written first, but ReadFileConf accepts sections in any order, since
            ' it switches on each header it meets. Boolean fields are written as 1 or 0.
            With configDateDevice.sectionPK
                ioFile.WriteLine("**** Конфигурация приемно-контрольного прибора ****")
                ioFile.WriteLine("TYPE=" & .headPK.TYPE)
                ioFile.WriteLine("SUBTYPE=" & .headPK.SUBTYPE)
                ioFile.WriteLine("SVER=" & .headPK.SVER)
                ioFile.WriteLine("SREV=" & .headPK.SREV)
                ioFile.WriteLine("HVER=" & .headPK.HVER)
                ioFile.WriteLine("HREV=" & .headPK.HREV)
                ioFile.WriteLine("FREQ=" & .FREQ)
                ioFile.WriteLine("INT=" & .INT)
                ioFile.WriteLine("RELAY=" & If(.RELAY, "1", "0"))
                ioFile.WriteLine("DELAY=" & If(.DELAY, "1", "0"))
                ioFile.WriteLine("LIVE=" & .LIVE)
                ioFile.WriteLine("ALERT=" & .ALERT)
                ioFile.WriteLine("LACTRL=" & .LACTRL)
            End With

            ' Телефоны таблицы, за ними номера пульта (все группы "Z"), остальное - свободные места
            ioFile.WriteLine("**** Конфигурация GSM модуля ****")
            Dim tels As New List(Of String)
            Dim zones As New List(Of String)
            Dim cell As Object
            ' Each table row becomes the phone, eight group codes and a flag. A blank or "-" phone
            ' is written as "*", a blank group cell as "-", and a checked column 11 appends "#".
            ' For example, phone 123 with every group "S" and the box unchecked gives
            ' "123,S,S,S,S,S,S,S,S,". Column 12 goes to the Z line, with "-" if it is empty.
            For Each row As DataGridViewRow In tableTel_GrpEvents.Rows
                cell = row.Cells(2).Value
                Dim line As String = If(Trim(CStr(cell)) = "" Or Trim(CStr(cell)) = "-", "*", Trim(CStr(cell)))
                For col As Integer = 3 To 10
                    cell = row.Cells(col).Value
                    line = line & "," & If(Trim(CStr(cell)) = "", "-", Trim(CStr(cell)))
                Next
                tels.Add(line & "," & If(CBool(row.Cells(11).Value), "#", ""))
                cell = row.Cells(12).Value
                zones.Add(If(Trim(CStr(cell)) = "", "-", Trim(CStr(cell))))
            Next
            ' When that checkbox is on, each non-empty pult number takes a slot. If ten lines
            ' already exist, the last line starting with "*," is removed first; if none exists,
            ' the number is not written. Example: with ten rows and row 9 free, row 9 is dropped
            ' and the pult line becomes the tenth.
            For Each pult As TextBox In New TextBox() {telForPult1, telForPult2}
                If isVetta50GSM.Checked And Trim(pult.Text) <> "" Then
                    ' номер пульта занимает место свободной строки таблицы, как при чтении (delStrTelPult)
                    Dim free As Integer = tels.FindLastIndex(Function(t) t.StartsWith("*,"))
                    If tels.Count >= 10 And free >= 0 Then
                        tels.RemoveAt(free)
                        zones.RemoveAt(free)
                    End If
                    If tels.Count < 10 Then
                        tels.Add(Trim(pult.Text) & ",Z,Z,Z,Z,Z,Z,Z,Z,")
                        zones.Add("-")
                    End If
                End If
            Next
            ' Padding gives exactly ten TEL and ten Z lines when the table is short; when it is
            ' longer, only the first ten entries are written.
            While tels.Count < 10
                tels.Add("*,-,-,-,-,-,-,-,-,")
                zones.Add("-")
            End While
            For i As Integer = 0 To 9
                ioFile.WriteLine("TEL" & i & "=" & tels(i))
            Next
            For i As Integer = 0 To 9
                ioFile.WriteLine("Z" & i & "=" & zones(i))
            Next
            ioFile.WriteLine("PRIBOR=" & nud_NimDev.Value)
            ioFile.WriteLine("UPRAV=" & If(yesInputRing.Checked, "1", "0"))
            ioFile.WriteLine("PAROL=" & Trim(valuePassword.Text))
            ' The list index is reversed into a count: index 0 writes 3, and index 2 writes 1.
            ioFile.WriteLine("POVTOR=" & (3 - valueRepeatRings.SelectedIndex))
            ioFile.WriteLine("USSD=" & Trim(uSSD.Text))
            ' Each U line holds the on/off flag, then the minimum, then the maximum of that
            ' temperature control.
            ioFile.WriteLine("U1=" & If(isThermosensor1.Checked, "1", "0") & "," & tbZone1TmprCtrlMin.Value & "," & tbZone1TmprCtrlMax.Value)
            ioFile.WriteLine("U2=" & If(isThermosensor2.Checked, "1", "0") & "," & tbZone2TmprCtrlMin.Value & "," & tbZone2TmprCtrlMax.Value)
            ioFile.WriteLine("U3=" & If(isThermosensor3.Checked, "1", "0") & "," & tbZone3TmprCtrlMin.Value & "," & tbZone3TmprCtrlMax.Value)

            ioFile.WriteLine("**** Конфигурация извещателей ****")
            ' These four sections come from configDateDevice as last read, not from the screen.
            ' Each line is prefix, number, "=", then two comma-separated values, which is the form
            ' ReadFileConf's three-character and two-character prefix parsing expects.
            For Each det As StructDetect In configDateDevice.sectionDetect
                ioFile.WriteLine("DET" & det.numDET & "=" & det.detName & "," & det.numZone)
            Next
            ioFile.WriteLine("**** Конфигурация оповещателей ****")
            For Each sir As StructSir In configDateDevice.sectionSir
                ioFile.WriteLine("SIR" & sir.numSIR & "=" & sir.sirName & "," & sir.numZone)
            Next
            ioFile.WriteLine("**** Конфигурация брелков ****")
            For Each keychain As StructKeychain In configDateDevice.sectionKeychain
                ioFile.WriteLine("REM" & keychain.numKeychain & "=" & keychain.keychainName & "," & keychain.maskZon1_16)
            Next
            ioFile.WriteLine("**** Конфигурация ключей ТМ ****")
            For Each key As StructKey In configDateDevice.sectionKey
                ioFile.WriteLine("TM" & key.numKey & "=" & key.keyID & "," & key.maskZon1_16)
            Next
            ' Зоны без имени ("0" после чтения) не пишутся
            ioFile.WriteLine("**** Конфигурация имен зон ****")
            ' Index 0 is zone 1, so the sixteen entries are written as ZONE1 to ZONE16; blank
            ' names are skipped as well.
            For i As Integer = 0 To listTEXTSMSmy.Length - 1
                If Trim(listTEXTSMSmy(i)) <> "" And Trim(listTEXTSMSmy(i)) <> "0" Then ioFile.WriteLine("ZONE" & (i + 1) & "=" & listTEXTSMSmy(i))
            Next
        End Using
    End Sub

    Private Sub btnRecording_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecording.Click
        ' Without a device, the warning is shown and nothing is read or written.
        Dim root As String = getPathToDeviceOrWarn()
        If root = "" Then Return
        ' Проверка версии перечитывает файл прибора в configDateDevice; изменения пользователя сохраняются
        Dim edited As StructConfigDateDevice = configDateDevice
        Dim suits As Boolean = ReadFileConf(root & "CFG\SAVE.TXT", True)
        configDateDevice = edited
        ' A failed check returns before any file on the device is deleted or written.
        If Not suits Then Return

        ' Прибор берёт новую конфигурацию из CFG\LOAD.TXT и после перезапуска сохраняет CFG\SAVE.TXT
        File.Delete(root & "CFG\SAVE.TXT")
        ' Because SAVE.TXT was deleted first, the read after the dialog cannot pick up the file
        ' that was just checked.
        WriteFileConf(root & "CFG\LOAD.TXT")
        Dim wait As New WaitRestartDevice()
        wait.ShowDialog(Me)
        ' resWork 0 is the dialog's success result; the new SAVE.TXT is then read in full, which
        ' rebuilds configDateDevice and refreshes the form.
        If wait.resWork = 0 Then
            ReadFileConf(root & "CFG\SAVE.TXT", False)
        Else
            MsgBox("Внимание! Прибор не сохранил новую конфигурацию. Проверьте подключение прибора и повторите запись.", vbCritical, "Внимание!")
        End If
    End Sub

End Class
