<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test helper: runs a click that opens a modal form, acts on the form once it shows, then closes it.
''' </summary>
Module Modal
    Sub WhileOpen(Of T As Form)(ByVal click As Action, ByVal act As Action(Of T))
        Dim handler As EventHandler = Nothing
        handler = Sub(sender, e)
                      Dim shown As T = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                      If shown Is Nothing Then Exit Sub
                      RemoveHandler Application.Idle, handler
                      act(shown)
                      shown.Close()
                  End Sub
        AddHandler Application.Idle, handler
        click()
        RemoveHandler Application.Idle, handler
    End Sub

    Function ShownMain() As frmMain
        Dim f As New frmMain
        f.Show()
        Return f
    End Function
End Module
