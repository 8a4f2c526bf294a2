Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs an action while a timer answers the windows it opens: a message box has its text kept
''' and is closed; any other new window on top goes once to answer, or is closed.
''' </summary>
Module Modals
    Function Run(ByVal action As Action, Optional ByVal answer As Action(Of Form) = Nothing) As List(Of String)
        Dim texts As New List(Of String)
        Dim before As List(Of Form) = Application.OpenForms.Cast(Of Form)().ToList()
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim f As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(o) o.Visible AndAlso Not before.Contains(o))
                               If f Is Nothing Then Return
                               before.Add(f)
                               If f.GetType().Name = "MessageBoxForm" Then
                                   texts.Add(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
                                   f.Close()
                               ElseIf answer IsNot Nothing Then
                                   answer(f)
                               Else
                                   f.Close()
                               End If
                           End Sub
        t.Start()
        Try
            action()
        Finally
            t.Dispose()
        End Try
        Return texts
    End Function

    ''' <summary>
    ''' Opens the main window as a later start does, with this favourites file name stored.
    ''' </summary>
    Function OpenMain(Optional ByVal filename As String = "favorites.dat") As Form_Main
        Registry.CurrentUser.CreateSubKey("DestiPatcher").SetValue("Filename", filename)
        Dim main As New Form_Main
        main.Show()
        Return main
    End Function
End Module
