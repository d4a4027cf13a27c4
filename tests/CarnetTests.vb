<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class CarnetTests
    ' The form shown, with the tab of the job selected, as a user has it.
    Friend Shared Function Shown(ByVal tab As Integer) As Form1
        Dim form As New Form1
        form.Show()
        form.TabControl1.SelectedIndex = tab
        Return form
    End Function

    <Fact>
    Public Sub StartShowsTheWindowWithItsThreeTabs()
        Dim form As Form1 = Shown(0)
        Assert.Equal("Topo DS", form.Text)
        Assert.Equal({"Carnet teren generator", "Convert Deg", "Intersectii"}, form.TabControl1.TabPages.Cast(Of TabPage).Select(Function(p) p.Text))
    End Sub
End Class
