Imports DatabaseTools

Public Class DatabaseToolsTests

    ''' <summary>
    ''' Three rows, two of them in 2013, so a filter on [Year] = 2013 returns Beta and Gamma. Count
    ''' and Year are bracketed because both are SQL reserved words.
    ''' </summary>
    Private Const Schema As String = "CREATE TABLE Items (ID INT PRIMARY KEY, Name VARCHAR(50), [Count] INT, [Year] SMALLINT);" &
        "INSERT INTO Items VALUES (1, 'Alpha', 5, 2012); INSERT INTO Items VALUES (2, 'Beta', 7, 2013);" &
        "INSERT INTO Items VALUES (3, 'Gamma', 9, 2013);"

    ''' <summary>
    ''' The table is written to Items.dat in the folder that NewFolder gives, then opened by file
    ''' name and password through OleDbFilenameInfo.
    ''' </summary>
    Private Function FileConnection() As DataConnection
        Dim f As String = Path.Combine(NewFolder(), "Items.dat")
        MakeDatabase(f, Schema)
        Return New DataConnection(New OleDbFilenameInfo(f, "secret"))
    End Function

    ''' <summary>
    ''' The folder is passed as the server and Catalog picks the database inside it, so a name with
    ''' no file behind it, such as "Missing", should fail. The loop waits until SQLConnecting is
    ''' False, so callers read SQLConnectionOK only after the attempt has ended.
    ''' </summary>
    Private Function ServerConnection(ByVal Catalog As String) As DataConnection
        Dim folder As String = NewFolder()
        MakeDatabase(Path.Combine(folder, "Items.db"), Schema)
        Dim cnn As New DataConnection(folder, Catalog, "user", "pass", 5)
        While cnn.SQLConnecting
            Threading.Thread.Sleep(10)
        End While
        Return cnn
    End Function

    ''' <summary>
    ''' A new DataSet and adapter read every column in ID order, so the result shows what was
    ''' stored, not the cached table.
    ''' </summary>
    Private Function Reload(ByVal cnn As DataConnection) As DataTable
        Return DBTools.LoadDataSelectOnly(cnn, New DataSet, New DataAdapter(cnn.Client), "Items", "Items", "*", Nothing, "ID")
    End Function

    <Fact>
    Public Sub LoadDataSelectsThenWritesBackOnFileAndServer()
        ' The same select, edit and write-back steps run over a file connection and then a server
        ' connection.
        For Each cnn As DataConnection In {FileConnection(), ServerConnection("Items")}
            Dim ds As New DataSet
            Dim da As New DataAdapter(cnn.Client)
            ' The filter keeps Beta and Gamma, and Name DESC puts Gamma at row 0. Passing ID as
            ' the key column readies the adapter for the Update below.
            Dim dt As DataTable = DBTools.LoadData(cnn, ds, da, "Items", "Items", "ID", "[Year] = 2013", "Name DESC")
            Assert.Equal({"Gamma", "Beta"}, dt.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Name"))))

            ' Delta is added, row 0 (Gamma) gets Count 99 and row 1 (Beta) is deleted. The reload
            ' in ID order should then give Alpha untouched, Gamma with 99, and Delta.
            dt.Rows.Add(4, "Delta", 1, 2014)
            dt.Rows(0)("Count") = 99
            dt.Rows(1).Delete()
            da.Update(ds, "Items")

            Dim back As DataTable = Reload(cnn)
            Assert.Equal({"1 Alpha 5", "3 Gamma 99", "4 Delta 1"}, back.Rows.Cast(Of DataRow).Select(Function(r) r("ID") & " " & r("Name") & " " & r("Count")))
            Assert.Null(cnn.CreateCommand().Parameters.Add(cnn.Client, "@Count", 3).Value)
        Next
    End Sub

    <Fact>
    Public Sub ServerConnectionTellsWhetherTheDatabaseIsThere()
        Dim ok As DataConnection = ServerConnection("Items")
        Assert.True(ok.SQLConnectionOK)
        Assert.Equal(DatabaseClient.dbClient.MSSQL, ok.Client.Client)
        ' The same helper with a catalog that has no database file must report the connection as
        ' not OK.
        Assert.False(ServerConnection("Missing").SQLConnectionOK)
    End Sub

    <Fact>
    Public Sub LoadFromMissingTableShowsMessageAndReturnsNothing()
        Dim cnn As DataConnection = FileConnection()
        Dim dt As DataTable = Nothing
        ' Each loader is expected to show exactly one message for the missing table and to return
        ' Nothing, not throw.
        Assert.Equal(1, CountMessageBoxes(Sub() dt = DBTools.LoadData(cnn, New DataSet, New DataAdapter(cnn.Client), "X", "NoSuchTable", "ID")))
        Assert.Null(dt)
        Assert.Equal(1, CountMessageBoxes(Sub() dt = DBTools.LoadDataSelectOnly(cnn, New DataSet, New DataAdapter(cnn.Client), "X", "NoSuchTable", "*")))
        Assert.Null(dt)
    End Sub

    <Fact>
    Public Sub LookUpAndCopyRow()
        Dim dt As DataTable = Reload(FileConnection())
        ' The apostrophe row lives only in memory, so LookUp must match a value containing a
        ' quote. Its arguments are the key column, then the result column, then the value; no
        ' match gives Nothing.
        dt.Rows.Add(5, "O'Brien", 3, 2015)
        Assert.Equal(2013, CInt(DBTools.LookUp(dt, "Name", "Year", "Beta")))
        Assert.Equal(5, CInt(DBTools.LookUp(dt, "Name", "ID", "O'Brien")))
        Assert.Null(DBTools.LookUp(dt, "Name", "Year", "Nobody"))

        Dim copy As DataRow = dt.NewRow()
        ' The target is a detached new row, and comparing ItemArray checks every column.
        DBTools.CopyRow(dt.Rows(1), copy)
        Assert.Equal(dt.Rows(1).ItemArray, copy.ItemArray)
    End Sub

    <Fact>
    Public Sub QuotedTextKeepsItsAmpersandAndPlus()
        Dim cnn As DataConnection = FileConnection()
        Dim ds As New DataSet
        Dim da As New DataAdapter(cnn.Client)
        DBTools.LoadData(cnn, ds, da, "Items", "Items", "ID").Rows.Add(4, "Tom & Jerry + Co", 1, 2014)
        da.Update(ds, "Items")
        ' The text sits inside a quoted literal while & also serves as the concatenation operator
        ' in the select list, so both must reach the engine unchanged.
        Dim found As DataTable = DBTools.LoadDataSelectOnly(cnn, New DataSet, New DataAdapter(cnn.Client), "Items", "Items", "Name & ', ' & [Year] AS Label", "Name = 'Tom & Jerry + Co'")
        Assert.Equal({"Tom & Jerry + Co, 2014"}, found.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Label"))))
    End Sub

    <Fact>
    Public Sub MadeStatementsQuoteReservedNamesAndLeaveOutIdentity()
        Dim cnn As DataConnection = FileConnection()
        Dim cmd As DataCommand = cnn.CreateCommand()
        Dim dt As DataTable = Reload(cnn)
        ' The third argument names the identity column, which INSERT leaves out. UPDATE with ""
        ' keeps every column, and every name is bracketed.
        Assert.Equal("INSERT INTO [Items] ([Name], [Count], [Year]) VALUES (@Name, @Count, @Year)", cmd.MakeInsertString(dt, "Items", "ID"))
        Assert.Equal("UPDATE [Items] SET [ID] = @ID, [Name] = @Name, [Count] = @Count, [Year] = @Year", cmd.MakeUpdateString(dt, "Items", ""))
    End Sub

    Private Sub Click(ByVal nav As DatabaseNavigator, ByVal Name As String)
        ' Buttons are found by control name, so renaming a navigator button breaks these tests.
        CType(nav.Controls(Name), Button).PerformClick()
    End Sub

    <Fact>
    Public Sub NavigatorMovesOverBoundTable()
        Dim dt As DataTable = Reload(FileConnection())
        Using f As New Form
            Dim nav As New DatabaseNavigator
            f.Controls.Add(nav)
            Dim changed As Integer = 0, added As Integer = 0
            AddHandler nav.RowChanged, Sub() changed += 1
            AddHandler nav.NewRecord, Sub() added += 1
            ' Bind raises RowChanged once and shows 1/3.
            f.Show()
            nav.Bind(f, dt)
            Assert.Equal(1, changed)
            Assert.Equal("1/3", nav.Controls("lblRec").Text)

            ' Prev and First at the first row move nothing, so the count stays 1. Next and Last
            ' make 3 moves, Next at the last row adds none, then Prev and First make 5.
            Click(nav, "btnPrev")
            Click(nav, "btnFirst")
            Assert.Equal(1, changed)
            Click(nav, "btnNext")
            Assert.Equal("Beta", nav.CurrentRow()("Name"))
            Click(nav, "btnLast")
            Click(nav, "btnNext")
            Assert.Equal("3/3", nav.Controls("lblRec").Text)
            Click(nav, "btnPrev")
            Click(nav, "btnFirst")
            Assert.Equal("Alpha", nav.CurrentRow()("Name"))
            Assert.Equal(5, changed)

            ' New raises NewRecord once and adds a row to the form's binding list, taking it from
            ' 3 to 4.
            Click(nav, "btnNew")
            Assert.Equal(1, added)
            Assert.Equal(4, f.BindingContext(dt).Count)
        End Using
    End Sub

End Class
