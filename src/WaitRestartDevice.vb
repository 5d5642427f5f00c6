' Waits for the connected device to write CFG\SAVE.TXT under its path, polling once per Timer1
' tick. It closes with resWork set to 0 when the file appears. It gives up with resWork set to
' &HDE after 30 ticks without it. With no device path it reports and closes before polling.
Imports System.IO

Public Class WaitRestartDevice

    Dim pathToFile As String = ""
    Dim calcTick As Integer = 0
    Private Const maxTick As Integer = 30

    ''' <summary>
    ''' Stays &amp;H7B if the form closes before the first tick, as when the device path is empty.
    ''' </summary>
    Public resWork As Integer = &H7B

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        If (File.Exists(pathToFile & "CFG\SAVE.TXT") = True) Then

            Me.resWork = 0
            Me.Timer1.Enabled = False
            Me.Close()

        Else

            Me.resWork = &HDE
            calcTick = calcTick + 1

            ' calcTick only counts misses, so the form closes after 30 ticks without the file.
            If (calcTick = maxTick) Then
                Me.Close()
            End If

        End If
    End Sub

    Private Sub WaitRestartDevice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        pathToFile = Main.getPathToDeviceVSPKGSM()


        If pathToFile = "" Then
            MsgBox("Внимание! Прибор не подключён! Перед началом работы с прибором, подключите его.", vbCritical, "Внимание!")
            Me.Close()
        Else
            Me.Timer1.Enabled = True
            calcTick = 0
        End If


    End Sub
End Class
