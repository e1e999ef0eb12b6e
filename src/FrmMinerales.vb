' Designer-side part of a form that keeps an OLE DB connection, command, adapter and dataset
' alongside photo arrays and record-position fields. Disposal releases designer components before
' the base form.
Imports System.Data.OleDb
Imports AxWMPLib
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmMinerales
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TextFormula2 As TextBox

    ''' <summary>
    ''' Each photo array starts with one row of three columns, bounds 0 and 0 to 2.
    ''' </summary>
    Dim MatrizFotos(0, 2) As String
    Dim MatrizFotosJPG(0, 2) As String
    Dim MatrizFotosMP4(0, 2) As String
    Dim iFoto As Integer
    Dim DB As OleDbConnection
    ''' <summary>
    ''' Command and adapter exist from construction, while DB stays Nothing until assigned.
    ''' </summary>
    Dim Dc As OleDbCommand = New OleDbCommand 'Para Actualizar tablas
    Dim Da As OleDbDataAdapter = New OleDbDataAdapter
    Dim Ds As DataSet = New DataSet 'Para rellenar la BBDD
    Dim NextRegistro, PrevRegistro As Long
    Public filaselecionadaDatagrid As Long
    Dim NumSeleccionado As Long
    Dim topformula As Long
    Dim VerGlos As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes base disposal run even if components.Dispose throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
