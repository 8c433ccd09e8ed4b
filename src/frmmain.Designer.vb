<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.TC1 = New System.Windows.Forms.TabControl()
        Me.Tables = New System.Windows.Forms.TabPage()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.lsvTableSpec = New System.Windows.Forms.ListView()
        Me.FieldName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FieldType = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FieldSize = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FieldLinkedTo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Views = New System.Windows.Forms.TabPage()
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.lsvViews = New System.Windows.Forms.ListView()
        Me.View = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lsvViewSpec = New System.Windows.Forms.ListView()
        Me.ViewName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ViewType = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ViewSize = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Links = New System.Windows.Forms.TabPage()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.lsvLinks = New System.Windows.Forms.ListView()
        Me.LinkedTo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lsvLinkSpecs = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.SearchAndPrint = New System.Windows.Forms.TabPage()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.dbList = New System.Windows.Forms.ListView()
        Me.dbName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmdSearch = New System.Windows.Forms.Button()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.lsvSearch = New System.Windows.Forms.ListView()
        Me.SearchTable = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.SearchName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.SearchType = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.SearchSize = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.SearchLinkTo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdExport = New System.Windows.Forms.Button()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.TC1.SuspendLayout()
        Me.Tables.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Views.SuspendLayout()
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        Me.Links.SuspendLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.SearchAndPrint.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TC1
        '
        Me.TC1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TC1.Controls.Add(Me.Tables)
        Me.TC1.Controls.Add(Me.Views)
        Me.TC1.Controls.Add(Me.Links)
        Me.TC1.Controls.Add(Me.SearchAndPrint)
        Me.TC1.Location = New System.Drawing.Point(2, 2)
        Me.TC1.Name = "TC1"
        Me.TC1.SelectedIndex = 0
        Me.TC1.Size = New System.Drawing.Size(757, 483)
        Me.TC1.TabIndex = 0
        '
        'Tables
        '
        Me.Tables.Controls.Add(Me.SplitContainer1)
        Me.Tables.Location = New System.Drawing.Point(4, 22)
        Me.Tables.Name = "Tables"
        Me.Tables.Padding = New System.Windows.Forms.Padding(3)
        Me.Tables.Size = New System.Drawing.Size(749, 457)
        Me.Tables.TabIndex = 0
        Me.Tables.Text = "Tables"
        Me.Tables.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.TreeView1)
        Me.SplitContainer1.Panel1MinSize = 200
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.lsvTableSpec)
        Me.SplitContainer1.Panel2MinSize = 400
        Me.SplitContainer1.Size = New System.Drawing.Size(743, 451)
        Me.SplitContainer1.SplitterDistance = 247
        Me.SplitContainer1.TabIndex = 0
        '
        'TreeView1
        '
        Me.TreeView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView1.Location = New System.Drawing.Point(0, 0)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Size = New System.Drawing.Size(247, 451)
        Me.TreeView1.TabIndex = 0
        '
        'lsvTableSpec
        '
        Me.lsvTableSpec.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.FieldName, Me.FieldType, Me.FieldSize, Me.FieldLinkedTo})
        Me.lsvTableSpec.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvTableSpec.FullRowSelect = True
        Me.lsvTableSpec.Location = New System.Drawing.Point(0, 0)
        Me.lsvTableSpec.MultiSelect = False
        Me.lsvTableSpec.Name = "lsvTableSpec"
        Me.lsvTableSpec.Size = New System.Drawing.Size(492, 451)
        Me.lsvTableSpec.TabIndex = 0
        Me.lsvTableSpec.UseCompatibleStateImageBehavior = False
        Me.lsvTableSpec.View = System.Windows.Forms.View.Details
        '
        'FieldName
        '
        Me.FieldName.Text = "Name"
        Me.FieldName.Width = 170
        '
        'FieldType
        '
        Me.FieldType.Text = "Type"
        '
        'FieldSize
        '
        Me.FieldSize.Text = "Size"
        Me.FieldSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FieldLinkedTo
        '
        Me.FieldLinkedTo.Text = "Linked To"
        Me.FieldLinkedTo.Width = 170
        '
        'Views
        '
        Me.Views.Controls.Add(Me.SplitContainer4)
        Me.Views.Location = New System.Drawing.Point(4, 22)
        Me.Views.Name = "Views"
        Me.Views.Padding = New System.Windows.Forms.Padding(3)
        Me.Views.Size = New System.Drawing.Size(749, 457)
        Me.Views.TabIndex = 1
        Me.Views.Text = "Views"
        Me.Views.UseVisualStyleBackColor = True
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer4.Name = "SplitContainer4"
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.lsvViews)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.lsvViewSpec)
        Me.SplitContainer4.Size = New System.Drawing.Size(743, 451)
        Me.SplitContainer4.SplitterDistance = 247
        Me.SplitContainer4.TabIndex = 0
        '
        'lsvViews
        '
        Me.lsvViews.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.View})
        Me.lsvViews.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvViews.FullRowSelect = True
        Me.lsvViews.Location = New System.Drawing.Point(0, 0)
        Me.lsvViews.MultiSelect = False
        Me.lsvViews.Name = "lsvViews"
        Me.lsvViews.Size = New System.Drawing.Size(247, 451)
        Me.lsvViews.TabIndex = 0
        Me.lsvViews.UseCompatibleStateImageBehavior = False
        Me.lsvViews.View = System.Windows.Forms.View.Details
        '
        'View
        '
        Me.View.Text = "View"
        Me.View.Width = 170
        '
        'lsvViewSpec
        '
        Me.lsvViewSpec.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ViewName, Me.ViewType, Me.ViewSize})
        Me.lsvViewSpec.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvViewSpec.FullRowSelect = True
        Me.lsvViewSpec.Location = New System.Drawing.Point(0, 0)
        Me.lsvViewSpec.Name = "lsvViewSpec"
        Me.lsvViewSpec.Size = New System.Drawing.Size(492, 451)
        Me.lsvViewSpec.TabIndex = 0
        Me.lsvViewSpec.UseCompatibleStateImageBehavior = False
        Me.lsvViewSpec.View = System.Windows.Forms.View.Details
        '
        'ViewName
        '
        Me.ViewName.Text = "Name"
        Me.ViewName.Width = 170
        '
        'ViewType
        '
        Me.ViewType.Text = "Type"
        '
        'ViewSize
        '
        Me.ViewSize.Text = "Size"
        '
        'Links
        '
        Me.Links.Controls.Add(Me.SplitContainer3)
        Me.Links.Location = New System.Drawing.Point(4, 22)
        Me.Links.Name = "Links"
        Me.Links.Size = New System.Drawing.Size(749, 457)
        Me.Links.TabIndex = 2
        Me.Links.Text = "Linked To"
        Me.Links.UseVisualStyleBackColor = True
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.lsvLinks)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.lsvLinkSpecs)
        Me.SplitContainer3.Size = New System.Drawing.Size(749, 457)
        Me.SplitContainer3.SplitterDistance = 249
        Me.SplitContainer3.TabIndex = 0
        '
        'lsvLinks
        '
        Me.lsvLinks.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.LinkedTo})
        Me.lsvLinks.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvLinks.Location = New System.Drawing.Point(0, 0)
        Me.lsvLinks.Name = "lsvLinks"
        Me.lsvLinks.Size = New System.Drawing.Size(249, 457)
        Me.lsvLinks.TabIndex = 0
        Me.lsvLinks.UseCompatibleStateImageBehavior = False
        Me.lsvLinks.View = System.Windows.Forms.View.Details
        '
        'LinkedTo
        '
        Me.LinkedTo.Text = "Linked To"
        Me.LinkedTo.Width = 200
        '
        'lsvLinkSpecs
        '
        Me.lsvLinkSpecs.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.lsvLinkSpecs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvLinkSpecs.FullRowSelect = True
        Me.lsvLinkSpecs.Location = New System.Drawing.Point(0, 0)
        Me.lsvLinkSpecs.MultiSelect = False
        Me.lsvLinkSpecs.Name = "lsvLinkSpecs"
        Me.lsvLinkSpecs.Size = New System.Drawing.Size(496, 457)
        Me.lsvLinkSpecs.TabIndex = 1
        Me.lsvLinkSpecs.UseCompatibleStateImageBehavior = False
        Me.lsvLinkSpecs.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Name"
        Me.ColumnHeader1.Width = 170
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Type"
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Size"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Linked To"
        Me.ColumnHeader4.Width = 170
        '
        'SearchAndPrint
        '
        Me.SearchAndPrint.Controls.Add(Me.SplitContainer2)
        Me.SearchAndPrint.Location = New System.Drawing.Point(4, 22)
        Me.SearchAndPrint.Name = "SearchAndPrint"
        Me.SearchAndPrint.Size = New System.Drawing.Size(749, 457)
        Me.SearchAndPrint.TabIndex = 3
        Me.SearchAndPrint.Text = "Search and Print"
        Me.SearchAndPrint.UseVisualStyleBackColor = True
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.cmdExport)
        Me.SplitContainer2.Panel1.Controls.Add(Me.cmdPrint)
        Me.SplitContainer2.Panel1.Controls.Add(Me.dbList)
        Me.SplitContainer2.Panel1.Controls.Add(Me.cmdSearch)
        Me.SplitContainer2.Panel1.Controls.Add(Me.txtSearch)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.lsvSearch)
        Me.SplitContainer2.Size = New System.Drawing.Size(749, 457)
        Me.SplitContainer2.SplitterDistance = 249
        Me.SplitContainer2.TabIndex = 0
        '
        'dbList
        '
        Me.dbList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dbList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.dbName})
        Me.dbList.FullRowSelect = True
        Me.dbList.Location = New System.Drawing.Point(41, 221)
        Me.dbList.MultiSelect = False
        Me.dbList.Name = "dbList"
        Me.dbList.Size = New System.Drawing.Size(152, 160)
        Me.dbList.TabIndex = 2
        Me.dbList.UseCompatibleStateImageBehavior = False
        Me.dbList.View = System.Windows.Forms.View.Details
        '
        'dbName
        '
        Me.dbName.Text = "Database Name"
        Me.dbName.Width = 140
        '
        'cmdSearch
        '
        Me.cmdSearch.Location = New System.Drawing.Point(147, 58)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(82, 20)
        Me.cmdSearch.TabIndex = 1
        Me.cmdSearch.Text = "Search"
        Me.cmdSearch.UseVisualStyleBackColor = True
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(19, 18)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(210, 20)
        Me.txtSearch.TabIndex = 0
        '
        'lsvSearch
        '
        Me.lsvSearch.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.SearchTable, Me.SearchName, Me.SearchType, Me.SearchSize, Me.SearchLinkTo})
        Me.lsvSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvSearch.Location = New System.Drawing.Point(0, 0)
        Me.lsvSearch.Name = "lsvSearch"
        Me.lsvSearch.Size = New System.Drawing.Size(496, 457)
        Me.lsvSearch.TabIndex = 0
        Me.lsvSearch.UseCompatibleStateImageBehavior = False
        Me.lsvSearch.View = System.Windows.Forms.View.Details
        '
        'SearchTable
        '
        Me.SearchTable.Text = "Table"
        Me.SearchTable.Width = 120
        '
        'SearchName
        '
        Me.SearchName.Text = "Name"
        Me.SearchName.Width = 170
        '
        'SearchType
        '
        Me.SearchType.Text = "Type"
        '
        'SearchSize
        '
        Me.SearchSize.Text = "Size"
        '
        'SearchLinkTo
        '
        Me.SearchLinkTo.Text = "Link To"
        Me.SearchLinkTo.Width = 120
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(147, 102)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(82, 20)
        Me.cmdPrint.TabIndex = 3
        Me.cmdPrint.Text = "Print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdExport
        '
        Me.cmdExport.Location = New System.Drawing.Point(147, 150)
        Me.cmdExport.Name = "cmdExport"
        Me.cmdExport.Size = New System.Drawing.Size(82, 20)
        Me.cmdExport.TabIndex = 4
        Me.cmdExport.Text = "Export"
        Me.cmdExport.UseVisualStyleBackColor = True
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(761, 487)
        Me.Controls.Add(Me.TC1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(775, 525)
        Me.Name = "frmMain"
        Me.Text = "Database Explorer - for Sedona Office version"
        Me.TC1.ResumeLayout(False)
        Me.Tables.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.Views.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.ResumeLayout(False)
        Me.Links.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        Me.SearchAndPrint.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TC1 As System.Windows.Forms.TabControl
    Friend WithEvents Tables As System.Windows.Forms.TabPage
    Friend WithEvents Views As System.Windows.Forms.TabPage
    Friend WithEvents Links As System.Windows.Forms.TabPage
    Friend WithEvents SearchAndPrint As System.Windows.Forms.TabPage
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents lsvTableSpec As System.Windows.Forms.ListView
    Friend WithEvents FieldName As System.Windows.Forms.ColumnHeader
    Friend WithEvents FieldType As System.Windows.Forms.ColumnHeader
    Friend WithEvents FieldSize As System.Windows.Forms.ColumnHeader
    Friend WithEvents FieldLinkedTo As System.Windows.Forms.ColumnHeader
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents lsvSearch As System.Windows.Forms.ListView
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents lsvLinks As System.Windows.Forms.ListView
    Friend WithEvents LinkedTo As System.Windows.Forms.ColumnHeader
    Friend WithEvents lsvLinkSpecs As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents lsvViews As System.Windows.Forms.ListView
    Friend WithEvents View As System.Windows.Forms.ColumnHeader
    Friend WithEvents lsvViewSpec As System.Windows.Forms.ListView
    Friend WithEvents ViewName As System.Windows.Forms.ColumnHeader
    Friend WithEvents ViewType As System.Windows.Forms.ColumnHeader
    Friend WithEvents ViewSize As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdSearch As System.Windows.Forms.Button
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents SearchTable As System.Windows.Forms.ColumnHeader
    Friend WithEvents SearchName As System.Windows.Forms.ColumnHeader
    Friend WithEvents SearchType As System.Windows.Forms.ColumnHeader
    Friend WithEvents SearchSize As System.Windows.Forms.ColumnHeader
    Friend WithEvents SearchLinkTo As System.Windows.Forms.ColumnHeader
    Friend WithEvents dbList As System.Windows.Forms.ListView
    Friend WithEvents dbName As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdExport As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
End Class
