''' <summary>
''' Lists every public field of GlobalVars as "Name = value" when the window loads, reading the
''' shared values by reflection.
''' </summary>
Public Class DebugWindow
    'List each GlobalVars value by name
    Private Sub DebugWindow_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        For Each var As System.Reflection.FieldInfo In GetType(GlobalVars).GetFields()
            lstVars.Items.Add(String.Format("{0} = {1}", var.Name, var.GetValue(Nothing)))
        Next
    End Sub
End Class
