Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Рабочее место теста: копия заменителя прибора (stubs/device) во временной папке, на которую
''' указывает настройка pathToDevice, и главная форма программы.
''' </summary>
Friend NotInheritable Class Panel
    Implements IDisposable

    ''' <summary>
    ''' Each Panel gets its own temp folder, named from a GUID without hyphens, which keeps tests
    ''' from sharing device files.
    ''' </summary>
    Public ReadOnly Root As String
    Public ReadOnly Form As ConfigVectorGSM.Main
    ''' <summary>
    ''' Dispose sets this, and the watcher thread in StartStandIn checks it so it stops looping.
    ''' </summary>
    Private disposed As Boolean

    Public Sub New(Optional ByVal connected As Boolean = True)
        Root = Path.Combine(Path.GetTempPath(), "panel-" & Guid.NewGuid().ToString("N"))
        Dim stub As String = AppContext.BaseDirectory
        ' The search walks up from the test binaries one directory at a time until a folder
        ' containing stubs/device appears.
        While Not Directory.Exists(Path.Combine(stub, "stubs", "device"))
            stub = Path.GetDirectoryName(stub.TrimEnd(Path.DirectorySeparatorChar))
        End While
        stub = Path.Combine(stub, "stubs", "device")
        For Each f As String In Directory.GetFiles(stub, "*", SearchOption.AllDirectories)
            ' The relative path is cut after the stub prefix and its separator, so
            ' .../stubs/device/CFG/SAVE.TXT is copied to Root/CFG/SAVE.TXT.
            Dim target As String = Path.Combine(Root, f.Substring(stub.Length + 1))
            Directory.CreateDirectory(Path.GetDirectoryName(target))
            File.Copy(f, target)
        Next
        ' The setting is written before the form is constructed and shown, so anything the form
        ' reads at start already sees this test's folder.
        ConfigVectorGSM.My.MySettings.Default("pathToDevice") = If(connected, Root, Path.Combine(Root, "absent"))
        Form = New ConfigVectorGSM.Main()
        Form.Show()
    End Sub

    Public ReadOnly Property SaveTxt As String
        Get
            Return Path.Combine(Root, "CFG", "SAVE.TXT")
        End Get
    End Property

    Public Function Find(Of T As Control)(ByVal name As String) As T
        ' The search covers nested controls and takes the first match; an unknown name fails on
        ' index 0 of an empty array.
        Return CType(Form.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Нажимает кнопку на её вкладке; окна сообщений закрывает и возвращает их тексты.</summary>
    Public Function Press(ByVal name As String, Optional ByVal onForm As Action(Of Form) = Nothing) As List(Of String)
        Dim button As Button = Find(Of Button)(name)
        Dim page As Control = button.Parent
        ' The loop climbs the parents to the enclosing TabPage and selects it, so the button is
        ' clicked on the tab that is showing.
        While page IsNot Nothing AndAlso Not TypeOf page Is TabPage
            page = page.Parent
        End While
        If page IsNot Nothing Then Find(Of TabControl)("tabControl").SelectedTab = CType(page, TabPage)
        Return Answer(Sub() button.PerformClick(), onForm)
    End Function

    ''' <summary>Заменитель панели (stubs/panel) следит за её диском, пока не примет конфигурацию.</summary>
    Public Sub StartStandIn()
        PanelStandIn.PanelStandIn.RestartMs = 1500
        Dim watcher As New Threading.Thread(Sub()
                                                 ' The loop ends when Work handles its first file,
                                                 ' whether TIME.TXT or LOAD.TXT, or when the Panel is
                                                 ' disposed.
                                                 Do Until disposed OrElse PanelStandIn.PanelStandIn.Work(Root)
                                                     Threading.Thread.Sleep(100)
                                                 Loop
                                             End Sub)
        ' A background thread cannot keep the test process alive if the loop never ends.
        watcher.IsBackground = True
        watcher.Start()
    End Sub

    ''' <summary>Выполняет действие; окна сообщений закрывает, прочие окна отдаёт onForm.</summary>
    Public Shared Function Answer(ByVal action As Action, Optional ByVal onForm As Action(Of Form) = Nothing) As List(Of String)
        Dim seen As New List(Of String)
        ' The timer ticks on the UI thread, so it still fires while the action is blocked inside a
        ' modal window's message loop.
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   ' The list is copied before the loop, because closing a form
                                   ' changes Application.OpenForms during the iteration.
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If f.GetType().Name = "MessageBoxForm" Then
                                           ' The message text is read through reflection from the
                                           ' private field of the message box form.
                                           seen.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                                           f.Close()
                                       ElseIf onForm IsNot Nothing Then
                                           onForm(f)
                                       End If
                                   Next
                               End Sub
        timer.Start()
        action()
        timer.Stop()
        timer.Dispose()
        Return seen
    End Function

    Public Sub WriteSaveTxt(ByVal content As String)
        File.WriteAllText(SaveTxt, content, Text.Encoding.GetEncoding(1251))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The flag is raised first so that the watcher thread stops before Root is deleted.
        disposed = True
        Form.Dispose()
        Directory.Delete(Root, True)
    End Sub
End Class
