' Runs against the SQL Server stand-in that test.sh starts on a fresh database; each test sets the
' rows it needs first.
Public Class Form1Tests

    ''' <summary>
    ''' Reads and writes the database directly, both to set the rows up and to check what the form
    ''' saved.
    ''' </summary>
    Private ReadOnly Adapter As New myProductInfoTableAdapter()

    ''' <summary>
    ''' Clears the table, then inserts each given row in order. Each inner array must hold two
    ''' strings, an integer and a string, in Insert's order, or CStr and CInt throw. With no rows
    ''' the table is left empty.
    ''' </summary>
    Private Sub SetRows(ByVal ParamArray rows()() As Object)
        Dim table As myProductDataDataSet.myProductInfoDataTable = Adapter.GetData()
        For Each row As DataRow In table.Rows
            row.Delete()
        Next
        ' The deletes must reach the database before the inserts. Otherwise a row that reuses a
        ' key already there would be refused, as DuplicateKeyIsRefusedByTheDatabase shows.
        Adapter.Update(table)
        For Each row() As Object In rows
            Adapter.Insert(CStr(row(0)), CStr(row(1)), CInt(row(2)), CStr(row(3)))
        Next
    End Sub

    ''' <summary>
    ''' Looks controls up by name on the form itself. A renamed control gives Nothing, and the test
    ''' then fails with a null reference.
    ''' </summary>
    Private Function Grid(ByVal form As Form1) As DataGridView
        Return CType(form.Controls("MyProductInfoDataGridView"), DataGridView)
    End Function

    Private Function NavigatorItem(ByVal form As Form1, ByVal name As String) As ToolStripItem
        Return CType(form.Controls("MyProductInfoBindingNavigator"), BindingNavigator).Items(name)
    End Function

    <Fact>
    Public Sub StartFillsTheGridAndTheNavigatorMovesBetweenRows()
        SetRows({"A001", "りんご", 120, "青森"}, {"A002", "みかん", 80, "愛媛"})
        Using form As New Form1()
            ' The grid is only checked after Show, which raises the form's Load.
            form.Show()
            Assert.Equal(2, Grid(form).Rows.Count)
            ' Cells are compared as strings, so the integer 120 is expected as "120".
            Assert.Equal({"A001", "りんご", "120", "青森"}, Grid(form).Rows(0).Cells.Cast(Of DataGridViewCell)().Select(Function(c) CStr(c.Value)))
            NavigatorItem(form, "BindingNavigatorMoveNextItem").PerformClick()
            Assert.Equal(1, Grid(form).CurrentCell.RowIndex)
        End Using
    End Sub

    <Fact>
    Public Sub SaveButtonSendsTheGridsEditsToTheDatabase()
        SetRows({"A001", "りんご", 120, "青森"}, {"A002", "みかん", 80, "愛媛"})
        Using form As New Form1()
            form.Show()
            ' Row 1 holds A002, the second row inserted, which the check at the end finds by key.
            Grid(form).Rows(1).Cells(2).Value = 95
            ' An empty row from 新規追加, current when saving, gets the grid's message and the rest is saved.
            NavigatorItem(form, "BindingNavigatorAddNewItem").PerformClick()
            Grid(form).CurrentCell = Grid(form).Rows(2).Cells(1)
            ' PerformClick below blocks while the form shows a message. Every 200 ms the timer
            ' closes each open form except this one and counts it, so the test neither hangs nor
            ' misses the message.
            Dim closed As Integer = 0
            Using closer As New Timer() With {.Interval = 200}
                AddHandler closer.Tick, Sub()
                                            For Each dialog As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot form).ToList()
                                                dialog.Close()
                                                closed += 1
                                            Next
                                        End Sub
                closer.Start()
                NavigatorItem(form, "MyProductInfoBindingNavigatorSaveItem").PerformClick()
            End Using
            ' Exactly one message, for the empty row.
            Assert.Equal(1, closed)
        End Using
        ' Read after the form is disposed, so only what the save sent to the database counts.
        Assert.Equal(95, Adapter.GetData().Rows.Find("A002")("単価"))
    End Sub

    <Fact>
    Public Sub Button1SavesThenWritesAndShowsTheXml()
        SetRows({"A001", "りんご", 120, "青森"}, {"A002", "みかん", 80, "愛媛"})
        ' For example, a startup folder /app/bin gives /app/data/productData.xml.
        Dim file As String = Path.Combine(Path.GetDirectoryName(Application.StartupPath), "data", "productData.xml")
        ' CreateDirectory does nothing if the folder already exists, so the form can write its
        ' file on a first run.
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        Using form As New Form1()
            form.Show()
            ' Typed into a cell and committed as the button takes the focus; the row's edit stays open.
            Grid(form).CurrentCell = Grid(form).Rows(0).Cells(1)
            Grid(form).BeginEdit(True)
            Grid(form).EditingControl.Text = "ふじ"
            ' Moving the focus to the button commits the edited cell's text to the grid.
            form.Controls("Button1").Focus()
            CType(form.Controls("Button1"), Button).PerformClick()
            ' The new name is already in the database, so the button saved before writing the XML.
            Assert.Equal("ふじ", Adapter.GetData().Rows(0)("品名"))
            ' An empty row from 新規追加, not yet in the table, is left out.
            NavigatorItem(form, "BindingNavigatorAddNewItem").PerformClick()
            CType(form.Controls("Button1"), Button).PerformClick()
            ' Two elements, so the blank new row was not written.
            Assert.Equal(2, XDocument.Load(file).Root.Elements("商品").Count())
            Dim product As XElement = XDocument.Load(file).Root.Element("商品")
            Assert.Equal({"A001", "ふじ", "120", "青森"}, product.Elements().Select(Function(e) e.Value))
            ' The text box shows the XML indented, with the product's fields at six spaces.
            Assert.Contains("      <品名>ふじ</品名>", form.Controls("TextBox1").Text)
        End Using
    End Sub

    <Fact>
    Public Sub AdapterSavesAddedChangedAndDeletedRows()
        SetRows()
        Dim data As New myProductDataDataSet()
        Adapter.Fill(data.myProductInfo)
        Dim row As DataRow = data.myProductInfo.Rows.Add("B001", "ぶどう", 300, "山梨")
        ' Update returns the count of rows it changed: here the one added row.
        Assert.Equal(1, Adapter.Update(data))
        row("単価") = 280
        Assert.Equal(1, Adapter.Update(row))
        Assert.Equal(280, Adapter.GetData().Rows(0)("単価"))
        row.Delete()
        ' Each Update overload (data set, single row, row array) sends that row's pending change.
        Assert.Equal(1, Adapter.Update({row}))
        Assert.Equal(0, Adapter.GetData().Rows.Count)
    End Sub

    <Fact>
    Public Sub AdapterInsertsUpdatesAndDeletesByValues()
        SetRows()
        Assert.Equal(1, Adapter.Insert("C001", "もも", 200, "岡山"))
        ' The new values come first, then the original ones. The row changes only where every
        ' original value still matches.
        Assert.Equal(1, Adapter.Update("C001", "白桃", 250, "岡山", "C001", "もも", 200, "岡山"))
        Assert.Equal("白桃", Adapter.GetData().Rows(0)("品名"))
        ' The old values no longer match, so nothing is deleted.
        Assert.Equal(0, Adapter.Delete("C001", "もも", 200, "岡山"))
        Assert.Equal(1, Adapter.Delete("C001", "白桃", 250, "岡山"))
        Assert.Equal(0, Adapter.GetData().Rows.Count)
    End Sub

    <Fact>
    Public Sub StaleRowUpdatesNothingAndRaisesConcurrencyError()
        SetRows({"A001", "りんご", 120, "青森"})
        ' Two copies of the same row. The second is saved first, with 130.
        Dim stale As myProductDataDataSet.myProductInfoDataTable = Adapter.GetData()
        Dim fresh As myProductDataDataSet.myProductInfoDataTable = Adapter.GetData()
        fresh.Rows(0)("単価") = 130
        Adapter.Update(fresh)
        stale.Rows(0)("単価") = 140
        ' The first copy still holds 120 as its original, so its update matches no row and Update
        ' throws instead of returning zero.
        Assert.Throws(Of DBConcurrencyException)(Function() Adapter.Update(stale))
        Assert.Equal(130, Adapter.GetData().Rows(0)("単価"))
    End Sub

    <Fact>
    Public Sub DuplicateKeyIsRefusedByTheDatabase()
        SetRows({"A001", "りんご", 120, "青森"})
        ' A001 is already there from SetRows.
        Assert.Throws(Of SqlException)(Function() Adapter.Insert("A001", "ぶどう", 300, "山梨"))
    End Sub

End Class
