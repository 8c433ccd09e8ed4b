' Stand-in for Microsoft Access, which can't be had here (no Office interop, no COM). It renders nothing:
' OpenReport writes one line to standard output naming the report, the view and the open database,
' as what went to the default printer. Only the members that frmmain.vb calls are here.
Namespace Global.Microsoft.Office.Interop.Access
    Public Class Application
        Public Property Visible As Boolean
        Public ReadOnly Property DoCmd As New DoCmd(Me)
        Friend CurrentDatabase As String

        Public ReadOnly Property Application As Application
            Get
                Return Me
            End Get
        End Property

        Public Sub OpenCurrentDatabase(ByVal Path As String)
            CurrentDatabase = Path
        End Sub

        Public Sub CloseCurrentDatabase()
            CurrentDatabase = Nothing
        End Sub
    End Class

    Public Class DoCmd
        Private ReadOnly Access As Application

        Public Sub New(ByVal Access As Application)
            Me.Access = Access
        End Sub

        Public Sub OpenReport(ByVal ReportName As String, ByVal View As Integer)
            If Access.CurrentDatabase Is Nothing Then Throw New InvalidOperationException("No database is open.")
            Console.WriteLine("Report """ & ReportName & """ in view " & View & " of " & Access.CurrentDatabase & " sent to the default printer")
        End Sub
    End Class
End Namespace
