Option Strict Off
Option Explicit On

Imports System.Drawing
Imports System.Data
Imports System.Data.OleDb
Imports System.IO

Partial Public Class FrmMineralNuevo
    Inherits System.Windows.Forms.Form

    Public WithEvents LabelNum As System.Windows.Forms.Label


    ''' <summary>
    ''' Only language values 1 and 2 are handled; any other value skips both Idioma calls here and
    ''' leaves the two tooltips below unset.
    ''' </summary>
    Private Sub FrmMineralNuevo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Select Case My.Settings.Lenguaje
            Case 1
                Call Idioma_es()
            Case 2
                Call Idioma_en()
        End Select


        ' The form is blanked before the optional fields are toggled, so that CargaRegistroMod
        ' further down fills an already empty record when editing.
        NuevoregistroenBlanco()


        ListBox1.Visible = False
        ListBox2.Visible = False
        ListBox3.Visible = False
        ListBox4.Visible = False

        ' ColorVentana holds a packed ARGB integer, so the window colour only changes when
        ' TrueColorVentana is set.
        If TrueColorVentana = True Then
            Me.BackColor = System.Drawing.Color.FromArgb(CInt(ColorVentana))
        End If

        If TruePeso = False Then
            LabelPeso.Visible = False
            Label19.Visible = False
            TextBoxPeso.Visible = False
        Else
            LabelPeso.Visible = True
            Label19.Visible = True
            TextBoxPeso.Visible = True
        End If


        If TrueTasacion = False Then
            Label14.Visible = False
            GroupBox4.Visible = False
        Else
            Label14.Visible = True
            GroupBox4.Visible = True
        End If

        If TrueLocTipo = False Then
            CheckBoxLocTipo.Visible = False
        Else
            CheckBoxLocTipo.Visible = True
        End If

        ' When NuevoMineralCole is False an existing record is loaded, and its number is made
        ' read-only so the key being edited cannot be changed here.
        If NuevoMineralCole = False Then
            Panel1.Enabled = True

            Call CargaRegistroMod()


            TextNumero.ReadOnly = True
            LabelNum.Visible = True
        Else
            ' For a new record Panel1 stays disabled, and the form is blanked a second time.
            Panel1.Enabled = False

            LabelNum.Visible = False
            Call NuevoregistroenBlanco()
        End If

        ' The photo fields stay locked until a new entry (Button3_Click_1) or a chosen row unlocks them.
        TextFotojpg.Enabled = False
        RichTextBoxFotoNotas.Enabled = False
        Button4.Enabled = False
        ButtonGuardarFoto.Enabled = False

        ButtonNuevo.Visible = False
        ' Once a sheet has been copied, in this opening or an earlier one, it can be pasted.
        ButtonPegar.Visible = DatoMineral IsNot Nothing

        Call MirarsiesBloqueado()
        Call Cambiar_Idioma()

        TextNumero.Select()

        Select Case My.Settings.Lenguaje
            Case 1
                ToolTip1.SetToolTip(ButtonCopiar, "Copiar Ficha Mineral")
                ToolTip1.SetToolTip(ButtonPegar, "Pegar Ficha Mineral")
            Case 2
                ToolTip1.SetToolTip(ButtonCopiar, "Copy")
                ToolTip1.SetToolTip(ButtonPegar, "Paste")
        End Select

    End Sub


    Private Sub Button3_Click_1(sender As Object, e As EventArgs) Handles Button3.Click
        TextFotojpg.Enabled = True
        RichTextBoxFotoNotas.Enabled = True
        Button4.Enabled = True
        ButtonGuardarFoto.Enabled = True
        TextFotojpg.Text = ""
        TextBoxId.Text = ""
        RichTextBoxFotoNotas.Text = ""
        TextFotojpg.Focus()
        ' The file name is built from the specimen number, so number 1203 gives "1203.mp4"; this
        ' replaces the empty value set a few lines above.
        TextFotojpg.Text = TextNumero.Text & ".mp4"
        ButtonGuardarFoto.Enabled = True
    End Sub

    Private Sub MonthCalendar1_DateSelected(sender As Object, e As DateRangeEventArgs) Handles MonthCalendar1.DateSelected
        If MonthCalendar1.SelectionStart.ToShortDateString <> "" Then
            ' The date is stored in the current culture's short date format, and the calendar is
            ' hidden once a day is picked.
            TextFecha.Text = MonthCalendar1.SelectionStart.ToShortDateString
        End If

        MonthCalendar1.Visible = False


    End Sub


    ''' <summary>
    ''' The copied values live in this form's shared fields, so they can be pasted into another record
    ''' opened later. RichTextBox.Text takes plain text, so notes lose their formatting.
    ''' </summary>
    Private Sub ButtonCopiar_Click(sender As Object, e As EventArgs) Handles ButtonCopiar.Click

        DatoMineral = TextMineral.Text
        DatoVariedad = TextVariedad.Text
        DatoMinasocia = TextMinasocia.Text
        DatoLocalidad = TextLocalidad.Text
        DatoPais = ComboBoxPais1.Text
        DatoFecha = TextFecha.Text
        DatoNotas = RichTextBoxNotas.Text
        DatoInfo = RichTextBoxInfo.Text

        ' The paste button is shown only once something has been copied.
        ButtonPegar.Visible = True

    End Sub

    Private Sub ButtonPegar_Click(sender As Object, e As EventArgs) Handles ButtonPegar.Click

        ' If nothing has been copied yet, the fields are Nothing and the boxes end up empty.
        TextMineral.Text = DatoMineral
        TextVariedad.Text = DatoVariedad
        TextMinasocia.Text = DatoMinasocia
        TextLocalidad.Text = DatoLocalidad
        ComboBoxPais1.Text = DatoPais
        TextFecha.Text = DatoFecha
        RichTextBoxNotas.Text = DatoNotas
        RichTextBoxInfo.Text = DatoInfo

    End Sub

    Private Sub ContextMenuStrip1_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        ' Si existe algún texto en el portapapeles activará la opción de pegar,
        ' si es otra cosa la desactivará
        If Clipboard.ContainsText() Then
            ToolStripMenuPegar.Enabled = True
        Else
            ToolStripMenuPegar.Enabled = False
        End If
    End Sub

    Private Sub ToolStripMenuCopiar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuCopiar.Click
        ' Cogemos el control activo y lo comprobamos
        Dim tbox As Control = Me.ActiveControl
        ' Only a focused RichTextBox is copied from; plain TextBoxes are ignored.
        If TypeOf tbox Is RichTextBox Then
            ' si esta activo es un Rich se copia
            CType(tbox, RichTextBox).Copy()
        End If
    End Sub

    Private Sub ToolStripMenuPegar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuPegar.Click
        ' Cogemos el control activo y lo comprobamos
        Dim tbox As Control = Me.ActiveControl
        ' Pasting likewise targets only a focused RichTextBox.
        If TypeOf tbox Is RichTextBox Then
            ' si esta activo es un Rich se pega
            CType(tbox, RichTextBox).Paste()
        End If
    End Sub


    Private Sub TextFecha_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub TextValorFecha_TextChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Empties every field of the record and of the photo area, and gives the number back to the user.
    ''' </summary>
    Private Sub NuevoregistroenBlanco()
        For Each caja As Control In {TextNumero, TextMineral, TextVariedad, TextMinasocia, TextLocalidad, ComboBoxPais1,
                                     TextFecha, TextPrecio, TextBoxSize, TextBoxCristal, TextBoxPeso, RichTextBoxNotas,
                                     RichTextBoxInfo, TextValor, TextValorFecha, TextBoxTasador, TextFotojpg,
                                     RichTextBoxFotoNotas, TextBoxId}
            caja.Text = ""
        Next
        TextNumero.ReadOnly = False
        CheckBoxProtegido.Checked = False
        CheckBoxLocTipo.Checked = False
        DataGridView1.DataSource = Nothing
    End Sub

    ''' <summary>
    ''' Fills the fields from the row of FrmMinerales that is being edited, cell by cell in the table's
    ''' column order (the same order SeleccionaMineral reads).
    ''' </summary>
    Private Sub CargaRegistroMod()
        Dim fila As DataGridViewRow = FrmMinerales.DataGridView1.Rows(FrmMinerales.filaselecionadaDatagrid)
        Dim cajas As Control() = {TextNumero, TextMineral, TextVariedad, TextMinasocia, TextLocalidad, ComboBoxPais1,
                                  TextFecha, TextPrecio, TextBoxSize, TextBoxCristal, TextBoxPeso, Nothing,
                                  RichTextBoxNotas, RichTextBoxInfo, TextValor, TextValorFecha, TextBoxTasador}
        For i As Integer = 0 To cajas.Length - 1
            If cajas(i) IsNot Nothing Then cajas(i).Text = Convert.ToString(fila.Cells(i).Value)
        Next
        If TextFecha.Text <> "" Then TextFecha.Text = FormatDateTime(TextFecha.Text, DateFormat.ShortDate)
        If TextValorFecha.Text <> "" Then TextValorFecha.Text = FormatDateTime(TextValorFecha.Text, DateFormat.ShortDate)
        CheckBoxProtegido.Checked = (fila.Cells(11).Value = True)
        CheckBoxLocTipo.Checked = (fila.Cells(17).Value = True)
        CargaFotos()
    End Sub

    ''' <summary>
    ''' A protected record (Bloqueado) can be looked at but not changed: its fields stay locked until the
    ''' protection is taken off with CheckBoxProtegido.
    ''' </summary>
    Private Sub MirarsiesBloqueado() Handles CheckBoxProtegido.CheckedChanged
        For Each c As Control In {TextMineral, TextVariedad, TextMinasocia, TextFecha, TextPrecio, GroupBox1, GroupBox2,
                                  GroupBox4, Panel3, ButtonPegar}
            c.Enabled = Not CheckBoxProtegido.Checked
        Next
    End Sub

    ''' <summary>
    ''' The captions that the Principal module's language blocks leave out: the title after the mode
    ''' (new or edit) and the copy and paste menu.
    ''' </summary>
    Private Sub Cambiar_Idioma()
        Select Case My.Settings.Lenguaje
            Case 1
                Me.Text = If(NuevoMineralCole, "Agregar mineral nuevo", "Modificar mineral")
                ToolStripMenuCopiar.Text = "Copiar"
                ToolStripMenuPegar.Text = "Pegar"
            Case 2
                Me.Text = If(NuevoMineralCole, "Add new mineral", "Modify mineral")
                ToolStripMenuCopiar.Text = "Copy"
                ToolStripMenuPegar.Text = "Paste"
        End Select
    End Sub



    ''' <summary>
    ''' An empty box is stored as Null; otherwise its text is turned into the column's type (a date or a
    ''' number, read in the current culture as the boxes show them).
    ''' </summary>
    Private Function ValorONulo(ByVal Texto As String, ByVal Tipo As Type) As Object
        If Texto = "" Then Return DBNull.Value
        Return CTypeDynamic(Texto, Tipo)
    End Function

    ''' <summary>
    ''' A new mineral is inserted unless its number is empty or already taken; an edited one is updated
    ''' under its number. The collection is then reloaded, with its filter if one is on.
    ''' </summary>
    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click
        If TextNumero.Text = "" Then
            Select Case My.Settings.Lenguaje
                Case 1
                    MessageBox.Show("¡El número del mineral no puede ser nulo!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Case 2
                    MessageBox.Show("The number of the mineral can not be null!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Select
            TextNumero.Focus()
            Exit Sub
        End If

        Dim SentenciaSQL As String
        ' Both statements take the values in the same order, the number last.
        If NuevoMineralCole = True Then
            SentenciaSQL = "INSERT INTO [Coleccion de minerales] ( Mineral, Variedad, Min_asociado, Yacimiento, Pais, Fecha, Precio, Dimensiones, Cristal, Peso, Bloqueado, Notas, Info, ValorT, FechaT, Tasador, LocTipo, IdMin ) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Else
            SentenciaSQL = "UPDATE [Coleccion de minerales] SET Mineral = ?, Variedad = ?, Min_asociado = ?, Yacimiento = ?, Pais = ?, Fecha = ?, Precio = ?, Dimensiones = ?, Cristal = ?, Peso = ?, Bloqueado = ?, Notas = ?, Info = ?, ValorT = ?, FechaT = ?, Tasador = ?, LocTipo = ? WHERE(([Coleccion de minerales].[IdMin]) = ?)"
        End If
        Try
            If NuevoMineralCole = True AndAlso Consulta("select * from [Coleccion de minerales] where [Coleccion de minerales].IdMin = ?", CLng(TextNumero.Text)).Rows.Count <> 0 Then
                Select Case My.Settings.Lenguaje
                    Case 1
                        MessageBox.Show("¡El número del mineral, YA EXISTE!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Case 2
                        MessageBox.Show("The number of the mineral ALREADY EXISTS!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End Select
                TextNumero.SelectAll()
                TextNumero.Focus()
                Exit Sub
            End If
            Ejecuta(SentenciaSQL, TextMineral.Text, TextVariedad.Text, TextMinasocia.Text, TextLocalidad.Text, ComboBoxPais1.Text,
                    ValorONulo(TextFecha.Text, GetType(Date)), ValorONulo(TextPrecio.Text, GetType(Long)), TextBoxSize.Text,
                    TextBoxCristal.Text, ValorONulo(TextBoxPeso.Text, GetType(Long)), CheckBoxProtegido.Checked, RichTextBoxNotas.Text,
                    RichTextBoxInfo.Text, ValorONulo(TextValor.Text, GetType(Long)), ValorONulo(TextValorFecha.Text, GetType(Date)),
                    TextBoxTasador.Text, CheckBoxLocTipo.Checked, CLng(TextNumero.Text))
        Catch ex As Exception
            MessageBox.Show("Error al grabar el registro..." & ex.Message, "Mineral")
            Exit Sub
        End Try

        Me.Close()
        If FrmMinerales.CheckBoxFilter.Checked Then
            FrmMinerales.FiltraMDB()
        Else
            FrmMinerales.ConectaMDB()
        End If
    End Sub

    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Proposes the next number, Max(IdMin) + 1 (1 on an empty table). An edited record keeps its own.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If TextNumero.ReadOnly Then Exit Sub
        Try
            Dim Maximo As Object = Consulta("Select Max([Coleccion de minerales].[IdMin]) As MaxDeIdMin FROM [Coleccion de minerales]").Rows(0)(0)
            TextNumero.Text = If(IsDBNull(Maximo), 1, Maximo + 1)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Its Seleccionar fills TextLocalidad and ComboBoxPais1. Disposed after use, so that each opening
    ''' starts with its own Load.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        FrmBuscarYacimientoMineral.ShowDialog()
        FrmBuscarYacimientoMineral.Dispose()
    End Sub

    ''' <summary>
    ''' Each date box opens its calendar (placed under the acquisition date and over the appraisal
    ''' date), and a second click closes it again.
    ''' </summary>
    Private Sub TextFecha_Click(sender As Object, e As EventArgs) Handles TextFecha.Click
        MonthCalendar1.Visible = Not MonthCalendar1.Visible
    End Sub

    Private Sub TextValorFecha_Click(sender As Object, e As EventArgs) Handles TextValorFecha.Click
        MonthCalendar2.Visible = Not MonthCalendar2.Visible
    End Sub

    Private Sub MonthCalendar2_DateSelected(sender As Object, e As DateRangeEventArgs) Handles MonthCalendar2.DateSelected
        TextValorFecha.Text = MonthCalendar2.SelectionStart.ToShortDateString
        MonthCalendar2.Visible = False
    End Sub

    ''' <summary>
    ''' Lists the specimen's photos and videos with no row chosen, so that picking any row fills the
    ''' photo fields.
    ''' </summary>
    Private Sub CargaFotos()
        DataGridView1.DataSource = Consulta("SELECT [Fotos de minerales].* FROM [Fotos de minerales] WHERE ((([Fotos de minerales].Idminer)=?))", CLng(TextNumero.Text))
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.RowHeadersVisible = False
        DataGridView1.CurrentCell = Nothing
        TextBoxId.Text = ""
        TextFotojpg.Text = ""
        RichTextBoxFotoNotas.Text = ""
    End Sub

    ''' <summary>
    ''' The chosen row can have its notes changed (Guardar Archivo) or be removed (Eliminar Archivo).
    ''' </summary>
    Private Sub DataGridView1_CurrentCellChanged(sender As Object, e As EventArgs) Handles DataGridView1.CurrentCellChanged
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        TextBoxId.Text = Convert.ToString(DataGridView1.CurrentRow.Cells("IdFoto").Value)
        TextFotojpg.Text = Convert.ToString(DataGridView1.CurrentRow.Cells("Foto").Value)
        RichTextBoxFotoNotas.Text = Convert.ToString(DataGridView1.CurrentRow.Cells("Observaciones").Value)
        RichTextBoxFotoNotas.Enabled = True
        ButtonGuardarFoto.Enabled = True
    End Sub

    ''' <summary>
    ''' ButtonAgregarFoto starts a new entry, as Button3 does, and picks its file; Button4 picks the file
    ''' of the entry being prepared. TextFotojpg holds the file's full path until it is saved.
    ''' </summary>
    Private Sub ButtonAgregarFoto_Click(sender As Object, e As EventArgs) Handles ButtonAgregarFoto.Click, Button4.Click
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        If sender Is ButtonAgregarFoto Then Button3_Click_1(sender, e)
        TextFotojpg.Text = OpenFileDialog1.FileName
    End Sub

    ''' <summary>
    ''' A new entry (no TextBoxId) is inserted with its notes; a file picked from elsewhere is first
    ''' copied into RutaFOTOS unless a file of that name is already there, and the row keeps only its
    ''' name. A chosen row gets its notes updated.
    ''' </summary>
    Private Sub ButtonGuardarFoto_Click(sender As Object, e As EventArgs) Handles ButtonGuardarFoto.Click
        If TextFotojpg.Text = "" Then Exit Sub
        Try
            If TextBoxId.Text = "" Then
                Dim Foto As String = Path.GetFileName(TextFotojpg.Text)
                If Path.IsPathRooted(TextFotojpg.Text) AndAlso Not File.Exists(Path.Combine(RutaFOTOS, Foto)) Then
                    File.Copy(TextFotojpg.Text, Path.Combine(RutaFOTOS, Foto))
                End If
                Ejecuta("INSERT INTO [Fotos de minerales] ( Idminer, Foto, Observaciones ) VALUES (?, ?, ?)", CLng(TextNumero.Text), Foto, RichTextBoxFotoNotas.Text)
            Else
                Ejecuta("UPDATE [Fotos de minerales] SET Observaciones = ? WHERE(([Fotos de minerales].[IdFoto]) = ?)", RichTextBoxFotoNotas.Text, CLng(TextBoxId.Text))
            End If
        Catch ex As Exception
            MessageBox.Show("Error al grabar el archivo..." & ex.Message, "Fotos")
        End Try
        CargaFotos()
    End Sub

    ''' <summary>
    ''' Removes the chosen row; the file stays in RutaFOTOS (FrmComprobarFotos lists such files).
    ''' </summary>
    Private Sub ButtonEliminarFoto_Click(sender As Object, e As EventArgs) Handles ButtonEliminarFoto.Click
        If TextBoxId.Text = "" Then Exit Sub
        Try
            Ejecuta("DELETE FROM [Fotos de minerales] WHERE(([Fotos de minerales].[IdFoto]) = ?)", CLng(TextBoxId.Text))
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        CargaFotos()
    End Sub
End Class
