<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Tests that drive Form1 through its buttons, menu items and grids, the way a user would, and
''' check what lands in the grids and text boxes.
''' </summary>
Public Class CarnetTests
    ' The form shown, with the tab of the job selected, as a user has it. A message box that it
    ' shows is closed, so that a test goes on to fail rather than wait for a click.
    Friend Shared Function Shown(ByVal tab As Integer) As Form1
        Dim form As New Form1
        Dim closer As New Timer With {.Interval = 100, .Enabled = True}
        ' On each tick, every open form that is not a Form1 is closed. Forms from earlier tests
        ' are left open. Ticks need a running message loop, which a modal box provides.
        AddHandler closer.Tick, Sub() Application.OpenForms.Cast(Of Form).Where(Function(f) TypeOf f IsNot Form1).ToList().ForEach(Sub(f) f.Close())
        form.Show()
        ' Tab index 0 is Carnet teren generator, 1 is Convert Deg and 2 is Intersectii, as the
        ' first test checks.
        form.TabControl1.SelectedIndex = tab
        Return form
    End Function

    ' Deschide as the program does it: cag on a workbook with sheet1, then the three boxes.
    Friend Shared Function Loaded(ByVal tab As Integer, ByVal header() As String, ByVal ParamArray rows()() As Object) As Form1
        ' A new GUID name for each call means no two tests share a workbook file.
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".xlsx")
        Dim sheet As New List(Of Dictionary(Of String, Object))
        ' Each row becomes a dictionary keyed by the header names, so MiniExcel writes the header
        ' as the sheet's first row. A row shorter than the header throws here.
        For Each row As Object() In rows
            Dim line As New Dictionary(Of String, Object)
            For c As Integer = 0 To header.Length - 1
                line(header(c)) = row(c)
            Next
            sheet.Add(line)
        Next
        MiniExcelLibs.MiniExcel.SaveAs(path, sheet, sheetName:="Sheet1")
        Dim form As Form1 = Shown(tab)
        Dim grid As DataGridView = If(tab = 0, form.DataGridView1, form.DataGridView2)
        ' cag is not public, so it is reached by reflection with the path, the sheet name, Nothing
        ' and the target grid.
        GetType(Form1).GetMethod("cag", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form, New Object() {path, "sheet1", Nothing, grid})
        ' The expected results bear out these values. With 1.58 here and 1.5 in TextBox6, A is
        ' 0.08 higher over 22.3607, giving Vz 100.2278 gon. TextBox5 is added to the orientation:
        ' 150 + 115.687 = 265.687.
        form.TextBox4.Text = (1.58)
        form.TextBox5.Text = (115.687)
        form.TextBox6.Text = (1.5)
        Return form
    End Function

    Private Shared Function Points(ByVal ParamArray rows()() As Object) As Form1
        Return Loaded(0, {"Nr", "X", "Y", "Z"}, rows)
    End Function

    Private Shared ReadOnly A As Object() = {"A", 1010, 2020, 100}
    Private Shared ReadOnly B As Object() = {"B", 990, 2010, 102}
    Private Shared ReadOnly C As Object() = {"C", 1000, 1970, 98}

    <Fact>
    Public Sub StartShowsTheWindowWithItsThreeTabs()
        Dim form As Form1 = Shown(0)
        Assert.Equal("Topo DS", form.Text)
        Assert.Equal({"Carnet teren generator", "Convert Deg", "Intersectii"}, form.TabControl1.TabPages.Cast(Of TabPage).Select(Function(p) p.Text))
    End Sub

    <Fact>
    Public Sub DeschidePutsTheSheetAfterTheDesignerColumns()
        Dim grid As DataGridView = Points(A, B).DataGridView1
        ' The first seven columns come from the designer, and the loaded sheet's columns follow
        ' from index 7.
        Assert.Equal({"Nr", "X", "Y", "Z"}, grid.Columns.Cast(Of DataGridViewColumn).Skip(7).Select(Function(c) c.HeaderText))
        Assert.Equal("B", grid.Rows(1).Cells(7).Value)
        Assert.Equal(990.0, CDbl(grid.Rows(1).Cells(8).Value))
    End Sub

    <Fact>
    Public Sub CalculeazaStatiaTakesTheMeanOfThePoints()
        Dim form As Form1 = Points(A, B, C)
        form.Button1.PerformClick()
        ' These are the means of A, B and C: X (1010+990+1000)/3 = 1000, Y (2020+2010+1970)/3 =
        ' 2000 and Z (100+102+98)/3 = 100.
        Assert.Equal({"1000", "2000", "100"}, {form.TextBox1.Text, form.TextBox2.Text, form.TextBox3.Text})
        Assert.Equal("1.5", form.DataGridView1.Rows(2).Cells(4).Value)
    End Sub

    <Fact>
    Public Sub CalculeazaGivesEveryPointItsMeasures()
        Dim form As Form1 = Points(A, B, C)
        form.Button1.PerformClick()
        form.CalculeazaToolStripMenuItem.PerformClick()
        Dim row As DataGridViewRow = form.DataGridView1.Rows(0)
        Assert.Equal("A", row.Cells(0).Value)
        ' Orientation is in gon, measured from +X toward +Y. A lies at dX 10, dY 20, so atan(2) =
        ' 63.4349° = 70.4833 gon.
        Assert.Equal(70.4833, row.Cells(6).Value, 4)
        Assert.Equal(186.1703, row.Cells(1).Value, 4)
        Assert.Equal(22.3607, row.Cells(5).Value, 4)
        ' SDist is sqrt(22.3607² + 0.08²), which rounds to 22.3608.
        Assert.Equal(22.3608, row.Cells(3).Value, 4)
        Assert.Equal(100.2278, row.Cells(2).Value, 4)
        row = form.DataGridView1.Rows(1)
        Assert.Equal(150, row.Cells(6).Value, 4)
        Assert.Equal(265.687, row.Cells(1).Value, 4)
        Assert.Equal(14.1421, row.Cells(5).Value, 4)
    End Sub

    <Fact>
    Public Sub CalculeazaGivesPointsOnTheAxesTheirBearings()
        Dim form As Form1 = Points(A, B, {"C", 1000, 1960, 98}, {"D", 1000, 2010, 100}, {"E", 1030, 2000, 100}, {"F", 970, 2000, 100})
        form.Button1.PerformClick()
        form.CalculeazaToolStripMenuItem.PerformClick()
        Dim rows = form.DataGridView1.Rows
        ' The points lie straight off the station. C at dY −40 gives 300, D at dY +10 gives 100, E
        ' at dX +30 gives 0 and F at dX −30 gives 200. C's Hz is 300 + 115.687 − 400 = 15.687.
        Assert.Equal({300.0, 100.0, 0.0, 200.0}, {rows(2).Cells(6).Value, rows(3).Cells(6).Value, rows(4).Cells(6).Value, rows(5).Cells(6).Value})
        Assert.Equal(15.687, rows(2).Cells(1).Value, 4)
        Assert.Equal(215.687, rows(3).Cells(1).Value, 4)
    End Sub

    <Fact>
    Public Sub SalveazaWritesTheGridWithItsHeaders()
        Dim form As Form1 = Points(A, B)
        form.CalculeazaToolStripMenuItem.PerformClick()
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".xlsx")
        form.Exportar_Excel(form.DataGridView1, path)
        ' Without a header row, MiniExcel keys each cell by its column letter. rows(0) holds the
        ' header that was written, and rows(2) holds grid row 1.
        Dim rows = MiniExcelLibs.MiniExcel.Query(path).Cast(Of IDictionary(Of String, Object)).ToList()
        Assert.Equal({"Nr. Pct.", "Hz", "Vz", "SDist", "RefHt", "HDist", "Orientare", "Nr", "X", "Y", "Z"}, rows(0).Values)
        Assert.Equal("B", rows(2)("A"))
        Assert.Equal(form.DataGridView1.Rows(1).Cells(1).Value, rows(2)("B"), 9)
        ' A path that cannot be written gives a message, and the program goes on.
        form.Exportar_Excel(form.DataGridView1, IO.Path.Combine(path, "carnet.xlsx"))
    End Sub

    <Fact>
    Public Sub ConvertGivesDegreesMinutesAndSeconds()
        Dim form As Form1 = Loaded(1, {"Nr", "N", "E"}, {"A", 45.5, 25.25}, {"B", 46.123456, 23.75})
        form.ConvertToolStripMenuItem.PerformClick()
        Dim grid As DataGridView = form.DataGridView2
        Assert.Equal({"A", " 45° 30' 0.00000""", " 25° 15' 0.00000"""}, {grid.Rows(0).Cells(0).Value, grid.Rows(0).Cells(1).Value, grid.Rows(0).Cells(2).Value})
        ' 0.123456° × 60 = 7.40736, which gives 7', and 0.40736 × 60 = 24.4416".
        Assert.Equal({" 46° 7' 24.44160""", " 23° 45' 0.00000"""}, {grid.Rows(1).Cells(1).Value, grid.Rows(1).Cells(2).Value})
    End Sub

    <Fact>
    Public Sub AdaugaRandAddsARow()
        Dim form As Form1 = Shown(0)
        form.AdaugaRandToolStripMenuItem.PerformClick()
        ' An unloaded grid already counts one row, so a single click makes two.
        Assert.Equal(2, form.DataGridView1.Rows.Count)
    End Sub

    <Fact>
    Public Sub StergeRandDeletesTheSelectedRowOfALoadedGrid()
        Dim form As Form1 = Points(A, B, C)
        ' The selection is cleared first, so that only row 1 is removed. The trailing Nothing is
        ' the last row, which has no Nr.
        form.DataGridView1.ClearSelection()
        form.DataGridView1.Rows(1).Selected = True
        form.StergeRangToolStripMenuItem.PerformClick()
        Assert.Equal({"A", "C", Nothing}, form.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(7).Value))
    End Sub
End Class
