' Two catalogues beside the program, made from src/SQLDesign.sql, and the window that reads them.
Friend Module Catalogue
    Friend ReadOnly Folder As String = My.Application.Info.DirectoryPath
    Private Made As Boolean

    ' Rows of SQLDesignSource: Cat|Table|Column|DataType|DataLength|LinkedTo|Sequence|PrintIt, out of order on purpose.
    Private ReadOnly Rows57() As String = {
        "Accounts|Invoice|CustomerId|int|4|Customer|2|1",
        "Sites|Site|SiteName|varchar|60||2|1",
        "Accounts|Customer|SiteId|int|4|Site|3|1",
        "Accounts|Customer|CustName|varchar|50||2|1",
        "Sites|Hidden|HiddenCustomerId|int|4|Customer|1|0",
        "Accounts|Customer|CustomerId|int|4||1|1",
        "Accounts|Invoice|InvoiceId|int|4||1|1",
        "Sites|Site|SiteId|int|4||1|1"}
    ' Rows of Views: View|Column|DataType|DataLength|Sequence.
    Private ReadOnly Views57() As String = {"vSite|SiteName|varchar|60|1", "vCustomer|CustName|varchar|50|2", "vCustomer|CustomerId|int|4|1"}

    Private Sub Make(ByVal FileName As String, ByVal Version As String, ByVal Rows() As String, ByVal Views() As String)
        Dim Path As String = IO.Path.Combine(Folder, FileName)
        IO.File.Delete(Path)
        Using conx As New SqliteConnection("Data Source=" & Path)
            conx.Open()
            Using cmd As New SqliteCommand(IO.File.ReadAllText(IO.Path.Combine(Folder, "SQLDesign.sql")), conx)
                cmd.ExecuteNonQuery()
            End Using
            For Each Row As String In Rows
                Insert(conx, "SQLDesignSource", (Row & "|" & Version).Split("|"c))
            Next
            For Each Row As String In Views
                Insert(conx, "Views", Row.Split("|"c))
            Next
        End Using
    End Sub

    Private Sub Insert(ByVal conx As SqliteConnection, ByVal Table As String, ByVal Values() As String)
        Using cmd As New SqliteCommand("INSERT INTO " & Table & " VALUES (" & String.Join(",", Values.Select(Function(v) "?")) & ")", conx)
            For Each Value As String In Values
                cmd.Parameters.Add(New SqliteParameter With {.Value = Value})
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Friend Function OpenWindow() As frmMain
        If Not Made Then
            Make("SQLDesign57.accdb", "5.7", Rows57, Views57)
            Make("SQLDesign56.accdb", "5.6", {"Old|Legacy|LegacyId|int|4||1|1", "|Loose|LooseId|int|4||1|1"}, {"vLegacy|LegacyId|int|4|1"})
            Made = True
        End If
        Dim Window As New frmMain
        Window.Show()
        Return Window
    End Function

    Friend Function Texts(ByVal Items As IEnumerable) As String()
        Return Items.Cast(Of Object).Select(Function(i) CStr(i.Text)).ToArray()
    End Function

    Friend Function Rows(ByVal List As ListView) As String()
        Return List.Items.Cast(Of ListViewItem).Select(Function(i) String.Join("|", Texts(i.SubItems))).ToArray()
    End Function

    ' Raises a control's event as a user's click would, through its protected On... method.
    Friend Sub Raise(ByVal Ctl As Control, ByVal EventName As String)
        GetType(Control).GetMethod("On" & EventName, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Ctl, {EventArgs.Empty})
    End Sub

    ' Answers the modal dialogs that the next click opens, in turn, by pressing the named buttons;
    ' a file dialog first gets FileName typed into its name box. Any other dialog is closed, so that
    ' a test fails instead of waiting on it. Dispose the timer when the click is done.
    Friend Function AnswerDialogs(ByVal FileName As String, ByVal ParamArray Buttons() As String) As Timer
        Dim Pending As New Queue(Of String)(Buttons)
        Dim Ticker As New Timer With {.Interval = 100}
        AddHandler Ticker.Tick,
            Sub()
                Dim Dialog As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(d) d.Modal AndAlso d.Visible)
                If Dialog Is Nothing Then Exit Sub
                For Each Box As ComboBox In Dialog.Controls.OfType(Of ComboBox).Where(Function(c) c.GetType() Is GetType(ComboBox))
                    Box.Text = FileName
                Next
                Dim Answer As Button = Dialog.Controls.OfType(Of Button).FirstOrDefault(Function(b) Pending.Count > 0 AndAlso b.Text = Pending.Peek())
                If Answer Is Nothing Then
                    Dialog.Close()
                Else
                    Pending.Dequeue()
                    Answer.PerformClick()
                End If
            End Sub
        Ticker.Start()
        Return Ticker
    End Function
End Module
