''' <summary>
''' Конфигурация прибора в том виде, в каком она лежит в CFG\SAVE.TXT: по структуре на секцию файла.
''' </summary>
Public Module ConfigDateDevice

    ' Заголовок секции ПКП: тип прибора, версия и ревизия программы и платы
    Public Structure StructHeadPK
        Public TYPE, SUBTYPE, SVER, SREV, HVER, HREV As Byte
    End Structure

    Public Structure StructSectionPK
        Public headPK As StructHeadPK
        Public FREQ, INT, LIVE, ALERT, LACTRL As Byte
        Public RELAY, DELAY As Boolean
    End Structure

    ' Зона температурного контроля: строка "U1=вкл,мин,макс"
    Public Structure StructThermZone
        Public enabledParam As Boolean
        Public thermMin, thermMax As Integer
    End Structure

    Public Structure StructSectionGSM
        ' 10 телефонов: (i, 0) номер ("*" - пусто), (i, 1..8) коды групп, (i, 9) "#" - обязательная доставка
        Public TEL(,) As String
        ' зона каждого телефона ("-" - любая)
        Public z0_9() As String
        ' индексы телефонов пульта (все группы "Z")
        Public onPult() As Byte
        Public PRIBOR, POVTOR As Integer
        Public UPRAV As Boolean
        Public PAROL(), USSD() As Char
        Public u1, u2, u3 As StructThermZone
    End Structure

    Public Structure StructDetect
        Public detName As Byte
        Public numZone As Integer
        Public numDET As String
    End Structure

    Public Structure StructSir
        Public sirName As Byte
        Public numZone As Integer
        Public numSIR As String
    End Structure

    Public Structure StructKeychain
        Public keychainName As Byte
        Public maskZon1_16 As String
        Public numKeychain As String
    End Structure

    Public Structure StructKey
        Public keyID As String
        Public maskZon1_16 As String
        Public numKey As String
    End Structure

    Public Structure StructConfNameZone
        Public numZone As Integer
        Public textSms As String
    End Structure

    Public Structure StructConfigDateDevice
        Public sectionPK As StructSectionPK
        Public sectionGSM As StructSectionGSM
        Public sectionDetect() As StructDetect
        Public sectionSir() As StructSir
        Public sectionKeychain() As StructKeychain
        Public sectionKey() As StructKey
        Public sectionConfNameZone() As StructConfNameZone
    End Structure

    ''' <summary>
    ''' Пустая конфигурация: 10 свободных телефонов, пустые списки устройств, 16 зон без имени.
    ''' </summary>
    Public Sub CreateStructConfigDateDevice(ByRef conf As StructConfigDateDevice)
        conf = New StructConfigDateDevice
        ReDim conf.sectionGSM.TEL(9, 9)
        ReDim conf.sectionGSM.z0_9(9)
        For i As Integer = 0 To 9
            conf.sectionGSM.TEL(i, 0) = "*"
            For j As Integer = 1 To 8
                conf.sectionGSM.TEL(i, j) = "-"
            Next
            conf.sectionGSM.TEL(i, 9) = ""
            conf.sectionGSM.z0_9(i) = "-"
        Next
        conf.sectionGSM.onPult = New Byte() {}
        conf.sectionGSM.PAROL = New Char() {}
        conf.sectionGSM.USSD = New Char() {}
        conf.sectionGSM.POVTOR = 3
        conf.sectionDetect = New StructDetect() {}
        conf.sectionSir = New StructSir() {}
        conf.sectionKeychain = New StructKeychain() {}
        conf.sectionKey = New StructKey() {}
        ReDim conf.sectionConfNameZone(15)
        For i As Integer = 0 To 15
            conf.sectionConfNameZone(i).numZone = i + 1
            conf.sectionConfNameZone(i).textSms = ""
        Next
    End Sub

End Module
