Imports System.Collections.Generic
Imports System.Reflection

' The forms share the registry, the data folder and AppConstants.SerialLines: run one test at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Helpers that drive the programs as a user does: start them, click, and answer their dialogs.
''' </summary>
Friend Module Ui

    Friend ReadOnly CommonData As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData)

    ''' <summary>Raises the application's Startup event, as Run does before the splash.</summary>
    Friend Sub StartUp()
        Assert.Empty(Answer(Sub() Invoke(New App.My.MyApplication, "OnStartup", New ApplicationServices.StartupEventArgs(New ObjectModel.ReadOnlyCollection(Of String)(New String() {})))))
    End Sub

    ''' <summary>Starts the program (Startup), then shows its main window.</summary>
    Friend Function ShowMainForm() As App.MainForm
        StartUp()
        Dim form As New App.MainForm
        Assert.Empty(Answer(AddressOf form.Show))
        Return form
    End Function

    Friend Function Invoke(ByVal target As Object, ByVal method As String, ByVal ParamArray args() As Object) As Object
        Return target.GetType.GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, args)
    End Function

    ''' <summary>Runs the action, closing each dialog it opens; returns the texts of its message boxes.</summary>
    Friend Function Answer(ByVal action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each dialog As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                       If dialog.GetType.Name.Contains("MessageBox") Then
                                           texts.Add(CStr(dialog.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog)))
                                           dialog.Close()
                                       ElseIf dialog.Modal Then
                                           dialog.Close()
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return texts
    End Function

    Friend Function Click(ByVal button As Button) As List(Of String)
        Return Answer(AddressOf button.PerformClick)
    End Function

    ''' <summary>Clicks a label, which has no PerformClick.</summary>
    Friend Function Click(ByVal label As Label) As List(Of String)
        Return Answer(Sub() GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(label, New Object() {EventArgs.Empty}))
    End Function

End Module
