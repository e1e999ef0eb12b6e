''' <summary>
''' The typed data set that FrmVisualizarReport's designer binds its two BindingSources to: the tables
''' "Coleccion de minerales" and "Configuracion", and their TableAdapters. The labels are filled from
''' FrmImprimir's own table, so nothing fills these.
''' </summary>
Partial Public Class Coleccion_MINERALESDataSet
    Inherits DataSet

    Public Sub New()
        Tables.Add("Coleccion de minerales")
        Tables.Add("Configuracion")
    End Sub
End Class

Namespace Coleccion_MINERALESDataSetTableAdapters

    Partial Public Class Coleccion_de_mineralesTableAdapter
        Public Property ClearBeforeFill As Boolean
    End Class

    Partial Public Class ConfiguracionTableAdapter
        Public Property ClearBeforeFill As Boolean
    End Class
End Namespace
