' One test a job of the main window, run through its own controls and event handlers.
Public Class JobTests
    <Fact>
    Public Sub StartListsCataloguesAndReadsTheHighestVersion()
        Using Window As frmMain = OpenWindow()
            ' The names are sorted before comparing, so the order dbList shows them in does not
            ' matter; OpenWindow builds both files on its first call only.
            Assert.Equal({"SQLDesign56.accdb", "SQLDesign57.accdb"}, Texts(Window.dbList.Items).OrderBy(Function(s) s))
            ' Make appends the version to every SQLDesignSource row, so the title ends with the
            ' 5.7 catalogue's version.
            Assert.EndsWith("5.7", Window.Text)
            ' The categories come out sorted though Rows57 is out of order; Hidden sits under
            ' Sites but has PrintIt 0, so Sites gets only Site below.
            Assert.Equal({"Accounts", "Sites"}, Texts(Window.TreeView1.Nodes))
            Assert.Equal({"Customer", "Invoice"}, Texts(Window.TreeView1.Nodes(0).Nodes))
            Assert.Equal({"Site"}, Texts(Window.TreeView1.Nodes(1).Nodes))
            Assert.Equal({"vCustomer", "vSite"}, Texts(Window.lsvViews.Items))
        End Using
    End Sub

    <Fact>
    Public Sub SelectingATableListsItsColumns()
        Using Window As frmMain = OpenWindow()
            ' Starting on tab 3 lets the last assert show that choosing a table switches back to
            ' tab 0.
            Window.TC1.SelectTab(3)
            Window.TreeView1.SelectedNode = Window.TreeView1.Nodes(0).Nodes(0)
            ' Customer's columns follow Sequence 1, 2, 3, not their order in Rows57; an empty
            ' LinkedTo leaves a trailing bar.
            Assert.Equal({"CustomerId|int|4|", "CustName|varchar|50|", "SiteId|int|4|Site"},
                         Rows(Window.lsvTableSpec))
            Assert.Equal(0, Window.TC1.SelectedIndex)
        End Using
    End Sub

    <Fact>
    Public Sub ClickingAViewListsItsColumns()
        Using Window As frmMain = OpenWindow()
            Window.TC1.SelectTab(1)
            ' Item 0 is vCustomer, since the views are sorted; its CustomerId (Sequence 1) comes
            ' before CustName (Sequence 2).
            Window.lsvViews.Items(0).Selected = True
            ' Selecting an item raises no Click, so the handler is run through Raise.
            Raise(Window.lsvViews, "Click")
            Assert.Equal({"CustomerId|int|4", "CustName|varchar|50"}, Rows(Window.lsvViewSpec))
            Assert.Equal(1, Window.TC1.SelectedIndex)
        End Using
    End Sub

    <Fact>
    Public Sub ClickingALinkedColumnListsTheTablesLinkedToItsTable()
        Using Window As frmMain = OpenWindow()
            ' Nodes(0).Nodes(1) is Invoice; its item 1 is CustomerId (Sequence 2), which links to
            ' Customer.
            Window.TreeView1.SelectedNode = Window.TreeView1.Nodes(0).Nodes(1)
            Window.lsvTableSpec.Items(1).Selected = True
            Raise(Window.lsvTableSpec, "Click")
            ' Hidden links to Customer too, but its PrintIt is false.
            Assert.Equal({"Invoice"}, Texts(Window.lsvLinks.Items))
            ' The spec list holds Customer's own columns in Sequence order.
            Assert.Equal({"CustomerId", "CustName", "SiteId"}, Texts(Window.lsvLinkSpecs.Items))
            Assert.Equal(2, Window.TC1.SelectedIndex)
        End Using
    End Sub

    <Fact>
    Public Sub SearchListsColumnsHoldingEveryWord()
        Using Window As frmMain = OpenWindow()
            Window.TC1.SelectTab(3)
            ' Upper case still finds CustomerId. CustName lacks "id" and SiteId lacks "cust", so
            ' every word must match; HiddenCustomerId holds both words yet is not listed.
            Window.txtSearch.Text = "ID CUST"
            Window.cmdSearch.PerformClick()
            Assert.Equal({"Customer|CustomerId|int|4|", "Invoice|CustomerId|int|4|Customer"},
                         Rows(Window.lsvSearch))
            Window.txtSearch.Text = ""
            ' After an empty search the list still holds the two earlier rows.
            Window.cmdSearch.PerformClick()
            Assert.Equal(2, Window.lsvSearch.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub DoubleClickingACatalogueReloadsFromIt()
        Using Window As frmMain = OpenWindow()
            Window.TreeView1.SelectedNode = Window.TreeView1.Nodes(0).Nodes(0)
            Window.TC1.SelectTab(3)
            ' Single fails the test if the name is missing or appears twice.
            Window.dbList.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = "SQLDesign56.accdb").Selected = True
            Raise(Window.dbList, "DoubleClick")
            ' The first category is empty, and still gets its node.
            Assert.Equal({"", "Old"}, Texts(Window.TreeView1.Nodes))
            ' The row "|Loose|..." has an empty Cat, and an empty name sorts before "Old".
            Assert.Equal({"Loose"}, Texts(Window.TreeView1.Nodes(0).Nodes))
            Assert.Equal({"Legacy"}, Texts(Window.TreeView1.Nodes(1).Nodes))
            Assert.Equal({"vLegacy"}, Texts(Window.lsvViews.Items))
            ' The table spec filled by the earlier selection is cleared on reload.
            Assert.Empty(Window.lsvTableSpec.Items)
            Assert.Equal(0, Window.TC1.SelectedIndex)
            Assert.EndsWith("5.6", Window.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ExportWritesTheReportQueryAsQuotedCsv()
        Dim CsvFile As String = IO.Path.Combine(Folder, "export.csv")
        ' The file is deleted first, so one left by an earlier run cannot pass the check.
        IO.File.Delete(CsvFile)
        Using Window As frmMain = OpenWindow()
            Window.TC1.SelectTab(3)
            ' The timer types CsvFile into the save dialog and presses Save; disposing it after
            ' the click stops it.
            Using AnswerDialogs(CsvFile, "Save")
                Window.cmdExport.PerformClick()
            End Using
            ' There are seven rows, without Hidden (PrintIt 0) or LinkedTo. They are sorted by
            ' table, then Sequence, so InvoiceId comes before CustomerId.
            Assert.Equal({"""Customer"",""CustomerId"",""int"",""4""", """Customer"",""CustName"",""varchar"",""50""",
                          """Customer"",""SiteId"",""int"",""4""", """Invoice"",""InvoiceId"",""int"",""4""",
                          """Invoice"",""CustomerId"",""int"",""4""", """Site"",""SiteId"",""int"",""4""", """Site"",""SiteName"",""varchar"",""60"""},
                         IO.File.ReadAllLines(CsvFile))
            ' Cancel after an export writes nothing, though the dialog still holds the last name.
            IO.File.Delete(CsvFile)
            Using AnswerDialogs(Nothing, "Cancel")
                Window.cmdExport.PerformClick()
            End Using
            Assert.False(IO.File.Exists(CsvFile))
        End Using
    End Sub

    <Fact>
    Public Sub PrintSendsTheTableReportOnlyOnYes()
        Dim Printed As New IO.StringWriter
        Dim Saved As IO.TextWriter = Console.Out
        Console.SetOut(Printed)
        Try
            Using Window As frmMain = OpenWindow()
                Window.TC1.SelectTab(3)
                ' Answering No or Cancel to the question must print nothing.
                For Each Answer As String In {"No", "Cancel"}
                    Using AnswerDialogs(Nothing, Answer)
                        Window.cmdPrint.PerformClick()
                    End Using
                Next
                Assert.Equal("", Printed.ToString())
                ' Yes answers the question, and OK then closes the dialog that follows.
                Using AnswerDialogs(Nothing, "Yes", "OK")
                    Window.cmdPrint.PerformClick()
                End Using
            End Using
        Finally
            ' Restoring Console.Out in Finally keeps a failed assert from leaving later tests
            ' writing into this buffer.
            Console.SetOut(Saved)
        End Try
        ' The path shows the report ran against the highest-version catalogue.
        Assert.Contains("""Table Report"" in view 0 of " & IO.Path.Combine(Folder, "SQLDesign57.accdb"), Printed.ToString())
    End Sub
End Class
