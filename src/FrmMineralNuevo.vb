' Partial form class that declares the controls and components of a window for entering a mineral
' record, and disposes them when the window closes. The constructor runs InitializeComponent
' before anything else. The fields are declared WithEvents, so event handlers written elsewhere in
' the class can bind to them with Handles clauses. Dispose first disposes the components
' container, if it exists, and then always calls the base Form disposal. The Shared string fields
' at the end sit outside any one instance, so values stored in them outlive a single opening of
' the form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmMineralNuevo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The constructor does nothing but call InitializeComponent, so any code that reads a control
    ''' field must run after this call, because reference fields start as Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base disposal run even if disposing the container throws.
        Try
            ' Managed components are released only when disposing is True. The Nothing check
            ' covers a form whose container was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form disposal releases the window and its child controls, and it runs on
            ' both the disposing and the finalizer paths.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a new object to a WithEvents field moves every Handles-bound handler from the old
    ''' object to the new one. Friend access lets other code in the same assembly reach these
    ''' controls directly.
    ''' </summary>
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LabelVariedad As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextVariedad As System.Windows.Forms.TextBox
    Friend WithEvents TextFecha As System.Windows.Forms.TextBox
    Friend WithEvents TextMineral As System.Windows.Forms.TextBox
    Friend WithEvents TextNumero As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxProtegido As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RichTextBoxNotas As System.Windows.Forms.RichTextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents LabelNotas As System.Windows.Forms.Label
    Friend WithEvents LabelPeso As System.Windows.Forms.Label
    Friend WithEvents LabelCristal As System.Windows.Forms.Label
    Friend WithEvents LabelDimensiones As System.Windows.Forms.Label
    Friend WithEvents TextBoxPeso As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCristal As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSize As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents LabelPais As System.Windows.Forms.Label
    Friend WithEvents LabelLoc As System.Windows.Forms.Label
    Friend WithEvents TextLocalidad As System.Windows.Forms.TextBox
    Friend WithEvents TextPrecio As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents LabelPrecio As System.Windows.Forms.Label
    Friend WithEvents LabelFechaAdq As System.Windows.Forms.Label
    Friend WithEvents TextMinasocia As System.Windows.Forms.TextBox
    Friend WithEvents LabelMinasociados As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxTasador As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TextValorFecha As System.Windows.Forms.TextBox
    Friend WithEvents TextValor As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ButtonNuevo As System.Windows.Forms.Button
    ''' <summary>
    ''' The form declares two MonthCalendar fields, MonthCalendar2 here and MonthCalendar1 further
    ''' down, and they are separate controls.
    ''' </summary>
    Friend WithEvents MonthCalendar2 As System.Windows.Forms.MonthCalendar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TextFotojpg As System.Windows.Forms.TextBox
    Friend WithEvents RichTextBoxFotoNotas As System.Windows.Forms.RichTextBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents ButtonEliminarFoto As System.Windows.Forms.Button
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxId As System.Windows.Forms.TextBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    ''' <summary>
    ''' OpenFileDialog1 is a component rather than a child control, so it is not part of the form's
    ''' Controls collection.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ButtonAgregarFoto As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ButtonGuardarFoto As System.Windows.Forms.Button
    Friend WithEvents CheckBoxLocTipo As System.Windows.Forms.CheckBox
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox3 As System.Windows.Forms.ListBox
    ''' <summary>
    ''' Despite its name, ComboBoxPais1 is typed as a TextBox, so only TextBox members such as Text
    ''' can be used on it, not list or selection members.
    ''' </summary>
    Friend WithEvents ComboBoxPais1 As System.Windows.Forms.TextBox
    Friend WithEvents ListBox4 As System.Windows.Forms.ListBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents MonthCalendar1 As System.Windows.Forms.MonthCalendar
    Friend WithEvents ButtonPegar As System.Windows.Forms.Button
    Friend WithEvents ButtonCopiar As System.Windows.Forms.Button
    ''' <summary>
    ''' ToolTip1 is a component rather than a control, and it supplies hover text for other
    ''' controls.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents RichTextBoxInfo As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' ContextMenuStrip1 holds the two menu items declared next, ToolStripMenuCopiar and
    ''' ToolStripMenuPegar, each with its own WithEvents field for click handling.
    ''' </summary>
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuCopiar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuPegar As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' These public fields start as Nothing, so a caller that reads one before it has been assigned
    ''' gets Nothing, not an empty string. They are Shared, so a sheet copied in one opening of the
    ''' dialog (each opening is a new instance) can be pasted in a later one.
    ''' </summary>
    Public Shared DatoMineral, DatoVariedad, DatoMinasocia, DatoLocalidad, DatoPais, DatoFecha, DatoNotas, DatoInfo As String

End Class
