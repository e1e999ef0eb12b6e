''' <summary>
''' Shows a label report chosen on FrmImprimir. On load, the form reads that form's combo box and
''' picks one of four RDLC layouts embedded in the assembly. Each loader follows the same order:
''' reset the viewer, choose the layout, and clear its data sources. It then sets four report
''' parameters, binds FrmImprimir.dtEtiqueta as "DataSet1" and refreshes in print layout. The report
''' parameters carry the collection title, the collector name in capitals, a background image URI
''' taken from that layout's own setting, and the date checkbox state. Any exception is shown in a
''' message box with its full text instead of being rethrown.
''' </summary>
Public Class FrmVisualizarReport
    Private Sub FrmVisualizarReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The selected index maps in order to the four loaders. An index outside 0 to 3, such as
        ' -1 when nothing is selected, matches no case, so no report is loaded by this handler.
        Select Case FrmImprimir.ComboBox1.SelectedIndex
            Case 0
                CargarReporteTAG1()
            Case 1
                CargarReporteTAG2()
            Case 2
                CargarReporteTAG3()
            Case 3
                CargarReporteTAG4()
        End Select

    End Sub

    Sub CargarReporteTAG1()

        ' A fresh data source is built on each load. Its Name must equal the dataset name inside
        ' the RDLC, or the report cannot bind its rows.
        Dim reportDS As New Microsoft.Reporting.WinForms.ReportDataSource
        Try
            reportDS.Name = "DataSet1" 'Name of the report dataset in our .RDLC file
            reportDS.Value = FrmImprimir.dtEtiqueta
            ' Reset discards the previous report definition, parameters and processing state. This
            ' lets a new embedded resource and parameter set take effect when the form is reused.
            ReportViewer1.Reset()
            ReportViewer1.LocalReport.EnableExternalImages = True
            ' The resource name is the root namespace followed by the file name, including its
            ' spaces. A mismatch surfaces as an exception caught below.
            ReportViewer1.LocalReport.ReportEmbeddedResource = "AgMiner.Etiquetas 70x55.rdlc"

            ReportViewer1.LocalReport.DataSources.Clear()

            ' In Visual Basic, rp(3) declares indexes 0 to 3, which gives four parameters.
            Dim rp(3) As Microsoft.Reporting.WinForms.ReportParameter

            ' Only Lenguaje values 1 and 2 assign rp(0). For a collector "Abc", value 1 gives
            ' "Colección Abc" and value 2 gives "Abc Collection".
            Select Case My.Settings.Lenguaje
                Case 1
                    rp(0) = New Microsoft.Reporting.WinForms.ReportParameter("ParameterCole", "Colección " & Coleccionista)
                Case 2
                    rp(0) = New Microsoft.Reporting.WinForms.ReportParameter("ParameterCole", Coleccionista & " Collection")
            End Select

            rp(1) = New Microsoft.Reporting.WinForms.ReportParameter("ParameterUser", Coleccionista.ToUpper)
            rp(2) = New Microsoft.Reporting.WinForms.ReportParameter("ParameterImagenFondo", "file:///" & CfgTag1.Replace("\", "/"))
            ' Boolean.ToString passes "True" or "False" as the parameter text, which the report
            ' uses to decide whether to show the date.
            rp(3) = New Microsoft.Reporting.WinForms.ReportParameter("ParameterMostrarFecha", FrmImprimir.CheckFecha.Checked.ToString)

            ReportViewer1.LocalReport.EnableExternalImages = True
            ' Parameter names must match those declared in the RDLC. An unknown name makes
            ' SetParameters throw, which reaches the Catch block.
            ReportViewer1.LocalReport.SetParameters(rp)

            ' The data source is added only after the earlier Clear, so the report has exactly
            ' this one dataset.
            ReportViewer1.LocalReport.DataSources.Add(reportDS)
            With ReportViewer1
                ' PrintLayout shows page boundaries as they will print, so the label size can be
                ' checked before printing.
                .SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
                .ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent

                ' RefreshReport processes the report with the parameters and data set above.
                ' Nothing is rendered until this call.
                .RefreshReport()
            End With

        Catch ex As Exception
            ' ex.ToString includes the exception type and stack trace, not just the message.
            MessageBox.Show(ex.ToString, "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub

    Sub CargarReporteTAG2()

        Dim reportDS As New Microsoft.Reporting.WinForms.ReportDataSource
        Try
            reportDS.Name = "DataSet1" 'Name of the report dataset in our .RDLC file
            reportDS.Value = FrmImprimir.dtEtiqueta
            ReportViewer1.Reset()

            ' REVERSO selects the front layout (1) or the reverse layout (2) for this label size.
            ' Only the value 1 branch sets EnableExternalImages here; it is set again before
            ' SetParameters either way.
            If REVERSO = 1 Then
                ReportViewer1.LocalReport.EnableExternalImages = True
                ReportViewer1.LocalReport.ReportEmbeddedResource = "AgMiner.Etiquetas.rdlc"
            ElseIf REVERSO = 2 Then
                ReportViewer1.LocalReport.ReportEmbeddedResource = "AgMiner.Etiquetasrev.rdlc"
            End If

            ReportViewer1.LocalReport.DataSources.Clear()

            Dim rp(3) As Microsoft.Reporting.WinForms.ReportParameter

            Select Case My.Settings.Lenguaje
                Case 1
                    ' Unlike the other three loaders, this layout receives the whole title in
                    ' upper case, e.g. "COLECCIÓN ABC" or "ABC COLLECTION".
                    rp(0) = New Microsoft.Reporting.WinForms.ReportParameter("ParameterCole", "COLECCIÓN " & Coleccionista.ToUpper)
                Case 2
                    rp(0) = New Microsoft.Reporting.WinForms.ReportParameter("ParameterCole", Coleccionista.ToUpper & " COLLECTION")
            End Select
            rp(1) = New Microsoft.Reporting.WinForms.ReportParameter("ParameterUser", Coleccionista.ToUpper)
            ' The background image comes from CfgTag2, so each layout can use its own image file.
            rp(2) = New Microsoft.Reporting.WinForms.ReportParameter("ParameterImagenFondo", "file:///" & CfgTag2.Replace("\", "/"))
            rp(3) = New Microsoft.Reporting.WinForms.ReportParameter("ParameterMostrarFecha", FrmImprimir.CheckFecha.Checked.ToString)

            ReportViewer1.LocalReport.EnableExternalImages = True
            ReportViewer1.LocalReport.SetParameters(rp)

            ReportViewer1.LocalReport.DataSources.Add(reportDS)
            With ReportViewer1
                .SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
                .ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent

                .RefreshReport()
            End With

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    Sub CargarReporteTAG3()

        Dim reportDS As New Microsoft.Reporting.WinForms.ReportDataSource
        Try
            reportDS.Name = "DataSet1" 'Name of the report dataset in our .RDLC file
            reportDS.Value = FrmImprimir.dtEtiqueta
            ReportViewer1.Reset()

            ReportViewer1.LocalReport.EnableExternalImages = True
            ' The third combo entry loads the 50x30 layout, with its background taken from
            ' CfgTag3.
            ReportViewer1.LocalReport.ReportEmbeddedResource = "AgMiner.Etiquetas 50x30.rdlc"

            ReportViewer1.LocalReport.DataSources.Clear()

            Dim rp(3) As Microsoft.Reporting.WinForms.ReportParameter

            Select Case My.Settings.Lenguaje
                Case 1
                    rp(0) = New Microsoft.Reporting.WinForms.ReportParameter("ParameterCole", "Colección " & Coleccionista)
                Case 2
                    rp(0) = New Microsoft.Reporting.WinForms.ReportParameter("ParameterCole", Coleccionista & " Collection")
            End Select
            rp(1) = New Microsoft.Reporting.WinForms.ReportParameter("ParameterUser", Coleccionista.ToUpper)
            rp(2) = New Microsoft.Reporting.WinForms.ReportParameter("ParameterImagenFondo", "file:///" & CfgTag3.Replace("\", "/"))
            rp(3) = New Microsoft.Reporting.WinForms.ReportParameter("ParameterMostrarFecha", FrmImprimir.CheckFecha.Checked.ToString)

            ReportViewer1.LocalReport.EnableExternalImages = True
            ReportViewer1.LocalReport.SetParameters(rp)

            ReportViewer1.LocalReport.DataSources.Add(reportDS)
            With ReportViewer1
                .SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
                .ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent

                .RefreshReport()
            End With

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    Sub CargarReporteTAG4()

        Dim reportDS As New Microsoft.Reporting.WinForms.ReportDataSource
        Try
            reportDS.Name = "DataSet1" 'Name of the report dataset in our .RDLC file
            reportDS.Value = FrmImprimir.dtEtiqueta
            ReportViewer1.Reset()
            ReportViewer1.LocalReport.EnableExternalImages = True
            ' The fourth combo entry loads the 40x30 layout, with its background taken from
            ' CfgTag4.
            ReportViewer1.LocalReport.ReportEmbeddedResource = "AgMiner.Etiquetas 40x30.rdlc"

            ReportViewer1.LocalReport.DataSources.Clear()

            Dim rp(3) As Microsoft.Reporting.WinForms.ReportParameter

            Select Case My.Settings.Lenguaje
                Case 1
                    rp(0) = New Microsoft.Reporting.WinForms.ReportParameter("ParameterCole", "Colección " & Coleccionista)
                Case 2
                    rp(0) = New Microsoft.Reporting.WinForms.ReportParameter("ParameterCole", Coleccionista & " Collection")
            End Select
            rp(1) = New Microsoft.Reporting.WinForms.ReportParameter("ParameterUser", Coleccionista.ToUpper)
            rp(2) = New Microsoft.Reporting.WinForms.ReportParameter("ParameterImagenFondo", "file:///" & CfgTag4.Replace("\", "/"))
            rp(3) = New Microsoft.Reporting.WinForms.ReportParameter("ParameterMostrarFecha", FrmImprimir.CheckFecha.Checked.ToString)

            ReportViewer1.LocalReport.EnableExternalImages = True
            ReportViewer1.LocalReport.SetParameters(rp)

            ReportViewer1.LocalReport.DataSources.Add(reportDS)
            With ReportViewer1
                .SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
                .ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent

                .RefreshReport()
            End With

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' When the viewer control loads, it applies the same image permission, display mode and zoom
    ''' mode, then refreshes whatever report is currently set on it.
    ''' </summary>
    Private Sub ReportViewer1_Load(sender As Object, e As EventArgs) Handles ReportViewer1.Load
        With ReportViewer1
            .LocalReport.EnableExternalImages = True
            .SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
            .ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
            .RefreshReport()
        End With

    End Sub
End Class
