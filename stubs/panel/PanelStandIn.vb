' Заменитель GSM-панели (устройство здесь не воссоздаётся): делает с файлами на её диске то, что
' делает панель. Новую конфигурацию CFG\LOAD.TXT панель берёт, перезапускается и сохраняет как
' CFG\SAVE.TXT; по CFG\TIME.TXT ставит часы и пишет об этом в журнал CFG\JOURNAL.TXT.
' Запуск: mono PanelStandIn.exe <папка диска панели>
Imports System.IO
Imports System.Text
Imports System.Threading

Public Module PanelStandIn

    ' Время перезапуска панели
    Public RestartMs As Integer = 3000

    Public Sub Main(ByVal args As String())
        Do
            Work(args(0))
            Thread.Sleep(200)
        Loop
    End Sub

    ''' <summary>Один взгляд панели на свой диск; True, если было что делать.</summary>
    Public Function Work(ByVal root As String) As Boolean
        Dim cp1251 As Encoding = Encoding.GetEncoding(1251)
        Dim timeFile As String = Path.Combine(root, "CFG", "TIME.TXT")
        If File.Exists(timeFile) Then
            ' панель ставит часы по файлу и отмечает это в журнале
            File.AppendAllText(Path.Combine(root, "CFG", "JOURNAL.TXT"), _
                Trim(File.ReadAllText(timeFile, cp1251).TrimEnd()) & "  Установлено время прибора" & vbCrLf, cp1251)
            File.Delete(timeFile)
            Return True
        End If
        Dim load As String = Path.Combine(root, "CFG", "LOAD.TXT")
        If Not File.Exists(load) Then Return False
        Thread.Sleep(RestartMs)
        Dim saving As String = Path.Combine(root, "CFG", "SAVE.TMP")
        File.WriteAllText(saving, _
            "Заменитель прибора (stubs/panel): конфигурация, сохранённая после перезапуска." & vbCrLf & File.ReadAllText(load, cp1251), cp1251)
        File.Delete(load)
        File.Move(saving, Path.Combine(root, "CFG", "SAVE.TXT"))
        Return True
    End Function

End Module
