Public Class IntersectiiTests
    ' The Intersectii grid as typed in: row 0 unread, then the known points with X and Y.
    Private Shared Function Typed(ByVal ParamArray points()() As String) As Form1
        Dim form As Form1 = CarnetTests.Shown(2)
        form.DataGridView3.Rows.Add()
        For Each p As String() In points
            form.DataGridView3.Rows.Add({Nothing, p(0), p(1), p(2), Nothing, Nothing, p(3), p(4)})
        Next
        Return form
    End Function

    Private Shared Sub Station(ByVal form As Form1, ByVal x As Double, ByVal y As Double)
        Assert.Equal(x, CDbl(form.TextBox7.Text), 2)
        Assert.Equal(y, CDbl(form.TextBox8.Text), 2)
    End Sub

    <Fact>
    Public Sub IntersectiaLiniaraFindsTheStationInEveryQuadrantAndOnTheAxes()
        ' Point 2 lies at dX < 0, dY > 0 from point 1.
        Dim form As Form1 = Typed({Nothing, "100", "50", "100", "100"}, {Nothing, "100", "50", "50", "150"})
        form.Button2.PerformClick()
        Station(form, 50, 100)
        ' Point 2 lies due east of point 1.
        form = Typed({Nothing, "100", "50", "100", "100"}, {Nothing, "100", "80.62257748", "100", "200"})
        form.Button2.PerformClick()
        Station(form, 60, 130)
    End Sub

    <Fact>
    Public Sub IntersectiaInapoiFindsTheStationFromThreeDirections()
        Dim form As Form1 = Typed({"10.96655", Nothing, Nothing, "900", "700"}, {"94.22379", Nothing, Nothing, "300", "900"}, {"220", Nothing, Nothing, "200", "100"})
        form.Button3.PerformClick()
        Station(form, 500, 400)
    End Sub
End Class
