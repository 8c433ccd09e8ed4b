''' <summary>
''' A browser for a schema catalogue stored in Access database files kept next to the program, read
''' over OleDb. On load, GetdbFiles scans the program folder and points the shared sFile path at the
''' file with the highest Version. LoadTree and LoadAllViews then fill the category/table tree and
''' the view list from that file. Clicks on the tree, the lists and the search button run
''' parameterised queries through LoadTable, which fills a chosen ListView and switches tabs on TC1.
''' Double-clicking a file in dbList repoints sFile and reloads, and separate commands print an
''' Access report or export a CSV from the same file.
''' </summary>
Public Class frmMain
    Dim directory As String = My.Application.Info.DirectoryPath
    Dim dbFile As String = "SQLDesign57.accdb"
    ''' <summary>
    ''' Field initialisers run in declaration order, so directory and dbFile are set before this
    ''' path is built; GetdbFiles replaces it when any .accdb file is found.
    ''' </summary>
    Dim sFile As String = IO.Path.Combine(directory, dbFile)

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' GetdbFiles must run first so sFile names the highest-version file before the tree and
        ' view list query it.
        GetdbFiles()
        LoadTree()
        LoadAllViews()
    End Sub
    Private Sub LoadTree()

        Dim newNode As TreeNode
        Dim oleconx As System.Data.OleDb.OleDbConnection
        Dim olecmd As System.Data.OleDb.OleDbCommand
        Dim oleBuilder As New System.Data.OleDb.OleDbConnectionStringBuilder
        Dim OleRS As System.Data.IDataReader
        Dim cat As String

        TreeView1.Nodes.Clear()

        ' Only PrintIt rows are shown, and grouping returns each Cat/Table pair once, so a table
        ' with many column rows gives a single tree node.
        Dim strSQLStmt As String = "SELECT SQLDesignSource.Cat, SQLDesignSource.Table " & vbCrLf & _
        "FROM SQLDesignSource WHERE (((SQLDesignSource.PrintIt)=True)) " & vbCrLf & _
        "GROUP BY SQLDesignSource.Cat, SQLDesignSource.Table" & vbCrLf & "ORDER BY SQLDesignSource.Cat, SQLDesignSource.Table;"

        oleBuilder.DataSource = sFile
        oleBuilder.Provider = "Microsoft.Ace.OLEDB.12.0"

        oleconx = New System.Data.OleDb.OleDbConnection(oleBuilder.ConnectionString)
        oleconx.Open()

        olecmd = New System.Data.OleDb.OleDbCommand(strSQLStmt, oleconx)
        OleRS = olecmd.ExecuteReader()
        ' Fill the Table scroll

        cat = ""
        While OleRS.Read
            ' A new category node is started for the first row and when Cat changes, so this relies
            ' on the query ordering by Cat to keep each category's rows together.
            If newNode Is Nothing OrElse OleRS(0).ToString <> cat Then
                newNode = TreeView1.Nodes.Add(OleRS(0).ToString)
                cat = OleRS(0).ToString
            End If
            newNode.Nodes.Add(OleRS(1).ToString)
        End While
        oleconx.Close()
    End Sub
    ''' <summary>
    ''' The ? markers in sSQL are positional, so Params must be given in the same order as they
    ''' appear in the query. Cols picks how many reader fields are shown, from 1 to 5: the first
    ''' becomes the item text and the rest become subitems. The reader must return at least Cols
    ''' fields.
    ''' </summary>
    Private Sub LoadTable(ByVal sSQL As String, ByVal lView As ListView, ByVal Cols As Integer, ByVal ParamArray Params() As String)

        Dim oleconx As System.Data.OleDb.OleDbConnection
        Dim olecmd As System.Data.OleDb.OleDbCommand
        Dim oleBuilder As New System.Data.OleDb.OleDbConnectionStringBuilder
        Dim OleRS As System.Data.IDataReader
        Dim lItem As System.Windows.Forms.ListViewItem


        lView.Items.Clear()

        oleBuilder.DataSource = sFile
        oleBuilder.Provider = "Microsoft.Ace.OLEDB.12.0"

        oleconx = New System.Data.OleDb.OleDbConnection(oleBuilder.ConnectionString)
        oleconx.Open()

        olecmd = New System.Data.OleDb.OleDbCommand(sSQL, oleconx)
        For Each Param As String In Params
            ' OleDb ignores the "?" name and binds parameters strictly by the order they are
            ' added.
            olecmd.Parameters.AddWithValue("?", Param)
        Next

        OleRS = olecmd.ExecuteReader()
        ' Fill the Table scroll
        While OleRS.Read
            lItem = lView.Items.Add(OleRS(0).ToString)
            If Cols > 1 Then lItem.SubItems.Add(OleRS(1).ToString)
            If Cols > 2 Then lItem.SubItems.Add(OleRS(2).ToString)
            If Cols > 3 Then lItem.SubItems.Add(OleRS(3).ToString)
            If Cols > 4 Then lItem.SubItems.Add(OleRS(4).ToString)
        End While
        oleconx.Close()


    End Sub
    Private Sub LoadLink(ByVal LinkName As String)

        ' Lists the printable tables whose LinkedTo equals LinkName, shown on the third tab.
        Dim sSQL As String = _
        "SELECT SQLDesignSource.Table " & vbCrLf & _
        "FROM SQLDesignSource " & vbCrLf & _
        "WHERE (((SQLDesignSource.LinkedTo)=?) AND ((SQLDesignSource.PrintIt)=True)) " & vbCrLf & _
        "ORDER BY SQLDesignSource.Table;"

        LoadTable(sSQL, lsvLinks, 1, LinkName)
        TC1.SelectTab(2)
    End Sub
    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect

        Dim ssql As String = _
        "SELECT SQLDesignSource.Column, SQLDesignSource.DataType, SQLDesignSource.DataLength, SQLDesignSource.LinkedTo " & vbCrLf & _
        "FROM SQLDesignSource " & vbCrLf & _
        "WHERE (((SQLDesignSource.Table)=?)) " & vbCrLf & _
        "ORDER BY SQLDesignSource.Sequence;"

        ' The clicked node's text is used whether it is a table node or a category node, so a
        ' category node lists whatever rows have that text as their Table.
        LoadTable(ssql, lsvTableSpec, 4, e.Node.Text)
        TC1.SelectTab(0)

    End Sub
    Private Sub LoadAllViews()

        Dim ssql As String = _
        "SELECT Views.View " & vbCrLf & _
        "FROM Views " & vbCrLf & _
        "GROUP BY Views.View" & vbCrLf & _
        "ORDER BY Views.View;"
        ' No parameters are passed, so Params is empty and the loop in LoadTable adds none.
        LoadTable(ssql, lsvViews, 1)

    End Sub
    Private Sub lsvViews_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvViews.Click
        LoadSingleView(lsvViews.SelectedItems(0).Text)
    End Sub
    Private Sub LoadSingleView(ByVal ViewName As String)
        Dim ssql As String = _
        "SELECT Views.Column, Views.DataType, Views.DataLength " & vbCrLf & _
        "FROM Views " & vbCrLf & _
        "WHERE ((Views.View)=?) " & vbCrLf & _
        "ORDER BY Views.Sequence;"
        LoadTable(ssql, lsvViewSpec, 3, ViewName)
        TC1.SelectTab(1)
    End Sub
    Private Sub SearchFields()

        If txtSearch.Text = "" Then Exit Sub
        Dim SearchWords() As String = txtSearch.Text.Split(" "c)
        ' One LIKE pattern per word. For "Cust ID" the array holds "%Cust%" and "%ID%", and both
        ' must match the same Column.
        Dim SearchParams(SearchWords.Length - 1) As String
        Dim Cond As Integer
        Dim ssql As String = _
        "SELECT SQLDesignSource.Table, SQLDesignSource.Column, SQLDesignSource.DataType, SQLDesignSource.DataLength, SQLDesignSource.LinkedTo " & vbCrLf & _
        "FROM SQLDesignSource" & vbCrLf & _
        "WHERE ((SQLDesignSource.Column) Like ?)" & vbCrLf
        ' % matches any run of characters, so each word may appear anywhere in the column name.
        ' Consecutive spaces give an empty word, whose pattern "%%" matches every column.
        SearchParams(0) = "%" & SearchWords(0) & "%"
        For Cond = 1 To SearchWords.Length - 1
            ssql &= "AND ((SQLDesignSource.Column) Like ?)" & vbCrLf
            SearchParams(Cond) = "%" & SearchWords(Cond) & "%"
        Next
        ' The PrintIt filter is added after all word conditions, so it applies to every search.
        ssql &= "AND ((SQLDesignSource.PrintIt)=True)" & vbCrLf
        ssql &= "ORDER BY SQLDesignSource.Table, SQLDesignSource.Column;"

        LoadTable(ssql, lsvSearch, 5, SearchParams)
        TC1.SelectTab(3)

    End Sub

    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        SearchFields()
    End Sub

    Private Sub lsvTableSpec_Click(sender As Object, e As System.EventArgs) Handles lsvTableSpec.Click
        Dim sSQL As String =
        "SELECT SQLDesignSource.Column, SQLDesignSource.DataType, SQLDesignSource.DataLength, SQLDesignSource.LinkedTo " & vbCrLf &
        "FROM SQLDesignSource " & vbCrLf &
        "WHERE (((SQLDesignSource.Table)=?)) " & vbCrLf &
        "ORDER BY SQLDesignSource.Sequence;"

        ' SubItems(3) is the LinkedTo field, the fourth column chosen by the table query. LoadLink
        ' lists the tables linked to that value, and the next line lists the columns of the linked
        ' table itself.
        LoadLink(lsvTableSpec.SelectedItems(0).SubItems(3).Text)
        LoadTable(sSQL, lsvLinkSpecs, 4, lsvTableSpec.SelectedItems(0).SubItems(3).Text)
        TC1.SelectTab(2)
    End Sub
    Private Sub GetdbFiles()
        Dim AllFiles() As String
        Dim ThisFile As String
        Dim lItem As System.Windows.Forms.ListViewItem

        Dim dbVers As String
        Dim MaxVers As String = ""
        AllFiles = IO.Directory.GetFiles(directory, "*.accdb")
        For Each ThisFile In AllFiles
            ' The folder path plus its separator is cut off, leaving only the file name. For
            ' example, "dir\a.accdb" with directory "dir" shows "a.accdb".
            lItem = dbList.Items.Add(ThisFile.Substring(Len(directory) + 1))
            lItem.Tag = ThisFile
            dbVers = GetVersion(ThisFile)
            ' Versions compare by number, so "5.10" ranks above "5.9".
            If MaxVers = "" OrElse New Version(dbVers) > New Version(MaxVers) Then
                MaxVers = dbVers
                ' Tag holds the full path, and Path.Combine returns its second argument unchanged
                ' when that argument is rooted, so sFile becomes that full path.
                dbFile = lItem.Tag
                sFile = IO.Path.Combine(directory, dbFile)
            End If
            ' The title shows the highest version found so far.
            Me.Text = "Database Explorer - for Sedona Office version - " & MaxVers
        Next


    End Sub
    Private Sub dbList_DoubleClick(sender As Object, e As System.EventArgs) Handles dbList.DoubleClick
        ' The item text is the bare file name, and it is combined with the program folder to
        ' rebuild the full path.
        dbFile = dbList.SelectedItems(0).Text
        sFile = IO.Path.Combine(directory, dbFile)
        LoadTree()
        LoadAllViews()
        ' The table spec list belongs to the previous file, so it is emptied rather than reloaded.
        lsvTableSpec.Items.Clear()
        Me.Text = "Database Explorer - for Sedona Office version - " & GetVersion(sFile)

        TC1.SelectTab(0)

    End Sub
    Private Function GetVersion(ByVal svFile As String) As String
        Dim oleconx As System.Data.OleDb.OleDbConnection
        Dim olecmd As System.Data.OleDb.OleDbCommand
        Dim oleBuilder As New System.Data.OleDb.OleDbConnectionStringBuilder

        ' Grouping collapses repeated values, and ExecuteScalar returns the first row's Version.
        Dim strSQLStmt As String = "SELECT SQLDesignSource.Version FROM SQLDesignSource GROUP BY SQLDesignSource.Version;"

        oleBuilder.DataSource = svFile
        oleBuilder.Provider = "Microsoft.Ace.OLEDB.12.0"

        oleconx = New System.Data.OleDb.OleDbConnection(oleBuilder.ConnectionString)
        oleconx.Open()

        olecmd = New System.Data.OleDb.OleDbCommand(strSQLStmt, oleconx)

        GetVersion = olecmd.ExecuteScalar
        oleconx.Close()

    End Function
    Private Sub PrintReport()
        Dim appObj As Microsoft.Office.Interop.Access.Application =
            New Microsoft.Office.Interop.Access.Application
        Dim Ans As Integer
        Ans = MsgBox("This will print a paper copy of the database schema to your default printer. It is over 100 pages long. Do you wish to print the schema report?", vbYesNoCancel, "Print dbExplorer schema")
        If Ans <> vbYes Then Exit Sub
        MsgBox("Schema report is being sent to the default printer", vbInformation, "Printing")
        appObj.Application.Visible = False
        appObj.OpenCurrentDatabase(sFile)
        ' View 0 sends the report straight to the printer rather than opening a preview.
        appObj.Application.DoCmd.OpenReport("Table Report", 0)
        appObj.CloseCurrentDatabase()

    End Sub

    Private Sub cmdPrint_Click(sender As System.Object, e As System.EventArgs) Handles cmdPrint.Click
        PrintReport()
    End Sub
    Private Sub ExportToCSV()
        Dim ExportFileSpec As String
        Dim Strm As IO.StreamWriter
        Dim sQu As String = Chr(34)
        Dim Qc As String = Chr(34) & "," & Chr(34)
        Dim oleconx As System.Data.OleDb.OleDbConnection
        Dim olecmd As System.Data.OleDb.OleDbCommand
        Dim oleBuilder As New System.Data.OleDb.OleDbConnectionStringBuilder
        Dim OleRS As System.Data.IDataReader

        SaveFileDialog1.InitialDirectory = directory
        SaveFileDialog1.DefaultExt = "CSV"
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        ExportFileSpec = SaveFileDialog1.FileName
        If ExportFileSpec = "" Then Exit Sub


        Strm = New IO.StreamWriter(ExportFileSpec)
        oleBuilder.DataSource = sFile
        oleBuilder.Provider = "Microsoft.Ace.OLEDB.12.0"

        oleconx = New System.Data.OleDb.OleDbConnection(oleBuilder.ConnectionString)
        oleconx.Open()

        ' Reads from ReportQuery rather than SQLDesignSource, so the export follows whatever that
        ' saved query returns.
        olecmd = New System.Data.OleDb.OleDbCommand("Select Table, Column, DataType, DataLength From ReportQuery;", oleconx)

        OleRS = olecmd.ExecuteReader()
        ' Fill the Table scroll
        While OleRS.Read
            ' Each row becomes four quoted fields joined by ",". A row Orders, ID, Long, 4 is
            ' written as "Orders","ID","Long","4".
            Strm.Write(sQu & OleRS(0) & Qc)
            Strm.Write(OleRS(1) & Qc)
            Strm.Write(OleRS(2) & Qc)
            Strm.WriteLine(OleRS(3) & sQu)
        End While
        Strm.Flush()
        Strm.Close()
        OleRS.Close()
        oleconx.Close()

    End Sub
    Private Sub cmdExport_Click(sender As System.Object, e As System.EventArgs) Handles cmdExport.Click
        ExportToCSV()
    End Sub
End Class
