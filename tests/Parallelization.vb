' Windows Forms tests share one display and Application.OpenForms: they run one at a time, and use the helpers below.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>What the Windows Forms tests share.</summary>
Public Module TestForms
    ''' <summary>Mono keeps the registry in files; this test process gets a store of its own.</summary>
    Public Sub UsePrivateRegistry()
        If Environment.GetEnvironmentVariable("MONO_REGISTRY_PATH") Is Nothing Then
            Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", IO.Path.Combine(IO.Path.GetTempPath(), "tests-registry-" & Process.GetCurrentProcess().Id))
        End If
    End Sub

    ''' <summary>Runs a once, ms milliseconds from now, from the UI thread's message loop (a modal dialog's included).</summary>
    Public Sub Later(ByVal ms As Integer, ByVal a As Action)
        Dim t As New Timer With {.Interval = ms}
        AddHandler t.Tick, Sub()
                               t.Stop()
                               a()
                           End Sub
        t.Start()
    End Sub

    ''' <summary>Every control inside c, at any depth.</summary>
    Public Function AllControls(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(AllControls(x)))
    End Function
End Module
