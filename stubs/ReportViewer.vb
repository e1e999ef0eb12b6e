' Stand-in for the report viewer (Microsoft.Reporting.WinForms), a renderer that can't be had here.
' It reads the embedded report definition (.rdlc) it is pointed at, refuses a parameter that the
' definition does not declare, as the real viewer does, and shows the parameter values and the rows
' of its data source as plain text and a grid. It prints nothing.
Imports System.Xml.Linq

Namespace Global.Microsoft.Reporting.WinForms

    Public Enum DisplayMode
        Normal
        PrintLayout
    End Enum

    Public Enum ZoomMode
        FullPage
        PageWidth
        Percent
    End Enum

    Public Class ReportParameter
        Public Property Name As String
        Public Property Value As String

        Public Sub New(name As String, value As String)
            Me.Name = name
            Me.Value = value
        End Sub
    End Class

    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object

        Public Sub New()
        End Sub

        Public Sub New(name As String, value As Object)
            Me.Name = name
            Me.Value = value
        End Sub
    End Class

    Public Class ServerReport
        Public Property BearerToken As String
    End Class

    Public Class LocalReport
        Public Property ReportEmbeddedResource As String
        Public Property EnableExternalImages As Boolean
        Public ReadOnly Property DataSources As New ObjectModel.Collection(Of ReportDataSource)
        Public ReadOnly Property Parameters As New Dictionary(Of String, String)

        ''' <summary>The parameter names that the embedded definition declares.</summary>
        Friend Function DeclaredParameters() As List(Of String)
            Dim flujo = GetType(LocalReport).Assembly.GetManifestResourceStream(ReportEmbeddedResource)
            If flujo Is Nothing Then Throw New InvalidOperationException("The report definition '" & ReportEmbeddedResource & "' has not been specified")
            Using flujo
                Return XDocument.Load(flujo).Descendants().Where(Function(x) x.Name.LocalName = "ReportParameter").
                    Select(Function(x) CStr(x.Attribute("Name"))).ToList()
            End Using
        End Function

        Public Sub SetParameters(parametros As IEnumerable(Of ReportParameter))
            Dim declarados = DeclaredParameters()
            For Each p In parametros
                If Not declarados.Contains(p.Name) Then
                    Throw New ArgumentException("An attempt was made to set a report parameter '" & p.Name & "' that is not defined in this report.")
                End If
                Parameters(p.Name) = p.Value
            Next
        End Sub
    End Class

    Public Class ReportViewer
        Inherits UserControl

        Private ReadOnly Cabecera As New Label With {.Dock = DockStyle.Top, .AutoSize = True}
        Private ReadOnly Filas As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}

        Public Property LocalReport As New LocalReport
        Public ReadOnly Property ServerReport As New ServerReport
        ''' <summary>
        ''' ZoomMode and ZoomPercent are only stored, and the text and grid never scale, unlike the
        ''' real viewer.
        ''' </summary>
        Public Property ZoomMode As ZoomMode
        Public Property ZoomPercent As Integer = 100
        Public Property DisplayMode As DisplayMode
        ''' <summary>
        ''' The Show flags below only keep their values: this control has no toolbar, prompts or
        ''' buttons to hide, unlike the real viewer.
        ''' </summary>
        Public Property ShowBackButton As Boolean = True
        Public Property ShowContextMenu As Boolean = True
        Public Property ShowCredentialPrompts As Boolean = True
        Public Property ShowDocumentMapButton As Boolean = True
        Public Property ShowExportButton As Boolean = True
        Public Property ShowFindControls As Boolean = True
        Public Property ShowPageNavigationControls As Boolean = True
        Public Property ShowParameterPrompts As Boolean = True
        Public Property ShowPrintButton As Boolean = True
        Public Property ShowProgress As Boolean = True
        Public Property ShowPromptAreaButton As Boolean = True
        Public Property ShowRefreshButton As Boolean = True
        Public Property ShowStopButton As Boolean = True
        Public Property ShowToolBar As Boolean = True
        Public Property ShowZoomControl As Boolean = True

        Public Sub New()
            Controls.Add(Filas)
            Controls.Add(Cabecera)
        End Sub

        Public Sub Reset()
            LocalReport = New LocalReport
            Cabecera.Text = ""
            Filas.DataSource = Nothing
        End Sub

        ''' <summary>
        ''' The mode is only stored, and PrintLayout does not switch to a print preview as the real
        ''' viewer does.
        ''' </summary>
        Public Sub SetDisplayMode(modo As DisplayMode)
            DisplayMode = modo
        End Sub

        Public Sub RefreshReport()
            If String.IsNullOrEmpty(LocalReport.ReportEmbeddedResource) Then Return
            Try
                LocalReport.DeclaredParameters()
                Cabecera.Text = LocalReport.ReportEmbeddedResource & vbCrLf &
                    String.Join(vbCrLf, LocalReport.Parameters.Select(Function(p) p.Key & " = " & p.Value))
                ' Only the first data source reaches the grid, and any others are ignored.
                Filas.DataSource = If(LocalReport.DataSources.Count > 0, LocalReport.DataSources(0).Value, Nothing)
            Catch ex As Exception
                Cabecera.Text = ex.Message
                Filas.DataSource = Nothing
            End Try
        End Sub
    End Class
End Namespace
