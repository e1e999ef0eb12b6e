' Drives the mineral form's photo and video viewer and the panels around it. Forward navigation,
' the two filter toggles and the redisplay all work through the shared index iFoto and PonFotoMin.
' Ticking a filter changes Checked, which fires its CheckedChanged handler; that handler resets
' iFoto to 0 and shows the first item. Other handlers rearrange the layout: zooming out, widening
' the grid, switching between the three data panels, showing the info box and copying text.
Imports System
Imports System.Windows
Imports System.Drawing
Imports System.Drawing.Imaging

Partial Public Class FrmMinerales
    Inherits System.Windows.Forms.Form

#Region "FOTOS COMUN"

    Private Sub Buttonmas_Click(sender As Object, e As EventArgs) Handles Buttonmas.Click
        ' A filter left ticked while hidden is ignored, as in PonFotoMin, which shows the full list.
        If Filtrafotos.Checked = False And Filtravideos.Checked = False Or Filtrafotos.Visible = False Then
            ' iFoto stops one short of the array's upper bound; if UBound is 5, it climbs no
            ' higher than 4 and later clicks just redisplay 4.
            If iFoto < UBound(MatrizFotos, 1) - 1 Then
                iFoto = iFoto + 1
            End If
        Else
            ' The photo filter is tested first, but the two Click handlers never leave both
            ' ticked.
            If Filtrafotos.Checked = True And Filtrafotos.Visible = True Then
                If iFoto < UBound(MatrizFotosJPG, 1) - 1 Then
                    iFoto = iFoto + 1
                End If
            ElseIf Filtravideos.Checked = True And Filtrafotos.Visible = True Then
                ' Each branch checks against the list the current filter shows, so the index stays
                ' inside that list.
                If iFoto < UBound(MatrizFotosMP4, 1) - 1 Then
                    iFoto = iFoto + 1
                End If
            End If
        End If
        PonFotoMin(iFoto)
    End Sub
    Private Sub Buttonzoommenos_Click(sender As Object, e As EventArgs) Handles Buttonzoommenos.Click
        Me.Cursor = Cursors.Hand
        DataGridView1.Visible = True
        panel1.Visible = True
        GroupBoxFicha.Visible = True
        PanelClase.Visible = True
        Buttonzoommas.Visible = True
        Buttonzoommenos.Visible = False
        If Buttonzoommas.Visible = True Then
            ' Places the photo panel right of panel1 with a gap of twice panel1's left margin;
            ' with Left 10 and Width 300 this gives 330.
            PanelFoto.Left = panel1.Left + panel1.Width + 2 * panel1.Left
            ' The width fills what remains after GroupBoxFicha and four margins, so with a form
            ' width of 1200, Left 330, a box width of 250 and a margin of 10, it is 580.
            PanelFoto.Width = (Me.Width - PanelFoto.Left) - GroupBoxFicha.Width - 4 * panel1.Left
        Else
            PanelFoto.Left = panel1.Left
            PanelFoto.Width = Me.Width - 3 * panel1.Left
            PanelFoto.Height = panel1.Height
        End If
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Filtrafotos_Click(sender As Object, e As EventArgs) Handles Filtrafotos.Click
        ' The check state is toggled by hand, and each image index pairs with a state: 0 and 1 for
        ' photos off and on, 2 and 3 for videos.
        If Filtrafotos.Checked = True Then
            Filtrafotos.Checked = False
            Filtrafotos.Image = ImageList1.Images(0)
        Else
            Filtrafotos.Checked = True
            Filtrafotos.Image = ImageList1.Images(1)
            ' Unticking the video filter keeps the two filters exclusive, but it fires a second
            ' CheckedChanged, so the reset runs twice.
            If Filtravideos.Checked = True Then
                Filtravideos.Checked = False
                Filtravideos.Image = ImageList1.Images(2)
            End If
        End If
    End Sub
    Private Sub TextLink_Click(sender As Object, e As EventArgs) Handles TextLink.Click
        ' The link text is handed to the shell to open, and any failure to launch it is ignored.
        If Not TextLink.Text = "" Then
            Try
                Process.Start(TextLink.Text)
            Catch
            End Try
        End If
    End Sub

    Private Sub Filtrafotos_CheckedChanged(sender As Object, e As EventArgs) Handles Filtrafotos.CheckedChanged
        ' A filter change swaps the list being browsed, so the old index may not fit the new list.
        iFoto = 0
        PonFotoMin(0)
    End Sub

    Private Sub Filtravideos_CheckedChanged(sender As Object, e As EventArgs) Handles Filtravideos.CheckedChanged
        iFoto = 0
        PonFotoMin(0)
    End Sub

    Private Sub Filtravideos_Click(sender As Object, e As EventArgs) Handles Filtravideos.Click
        If Filtravideos.Checked = True Then
            Filtravideos.Checked = False
            Filtravideos.Image = ImageList1.Images(2)
        Else
            Filtravideos.Checked = True
            Filtravideos.Image = ImageList1.Images(3)
            If Filtrafotos.Checked = True Then
                Filtrafotos.Checked = False
                Filtrafotos.Image = ImageList1.Images(0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Buttons 3 and 4 both show the technical sheet, 1 and 6 the class panel, and 2 and 5
    ''' crystallography, with exactly one of the three panels visible each time.
    ''' </summary>
    Private Sub RadioButton3_Click(sender As Object, e As EventArgs) Handles RadioButton3.Click
        PanelFichaTecnica.Visible = True
        PanelClase.Visible = False
        PanelCristalografia.Visible = False
    End Sub

    Private Sub RadioButton1_Click(sender As Object, e As EventArgs) Handles RadioButton1.Click
        PanelFichaTecnica.Visible = False
        PanelClase.Visible = True
        PanelCristalografia.Visible = False
    End Sub

    Private Sub RadioButton2_Click(sender As Object, e As EventArgs) Handles RadioButton2.Click
        PanelFichaTecnica.Visible = False
        PanelClase.Visible = False
        PanelCristalografia.Visible = True
    End Sub

    Private Sub RadioButton4_Click(sender As Object, e As EventArgs) Handles RadioButton4.Click
        PanelFichaTecnica.Visible = True
        PanelClase.Visible = False
        PanelCristalografia.Visible = False
    End Sub

    Private Sub RadioButton6_Click(sender As Object, e As EventArgs) Handles RadioButton6.Click
        PanelFichaTecnica.Visible = False
        PanelClase.Visible = True
        PanelCristalografia.Visible = False
    End Sub

    Private Sub RadioButton5_Click(sender As Object, e As EventArgs) Handles RadioButton5.Click
        PanelFichaTecnica.Visible = False
        PanelClase.Visible = False
        PanelCristalografia.Visible = True
    End Sub


#End Region

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If GroupInfo.Visible = False Then
            GroupInfo.Visible = True
        Else
            GroupInfo.Visible = False
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        GroupInfo.Visible = False
    End Sub

    Private Sub ContextMenuStrip1_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening

    End Sub

    Private Sub ToolStripMenuCopiar_Click(sender As Object, e As EventArgs) Handles ToolStripMenuCopiar.Click
        ' Only a focused RichTextBox copies its selection, and any other control makes this do
        ' nothing.
        Dim t As Control = Me.ActiveControl
        If TypeOf t Is RichTextBox Then
            CType(t, RichTextBox).Copy()
        End If
        Exit Sub
    End Sub

    Private Sub DespliegaGrid_Click(sender As Object, e As EventArgs) Handles DespliegaGrid.Click
        ' The button's text holds the state: "<<" widens the grid leftwards from PanelFoto.Left up
        ' to the button, and ">>" puts it back on GroupBoxFicha's bounds.
        If DespliegaGrid.Text = "<<" Then
            DataGridView1.Left = PanelFoto.Left
            DataGridView1.Width = DespliegaGrid.Left - DataGridView1.Left
            PanelFoto.Height = GroupBoxFicha.Height
            DespliegaGrid.Text = ">>"
        Else
            DataGridView1.Left = GroupBoxFicha.Left
            DataGridView1.Width = GroupBoxFicha.Width
            DespliegaGrid.Text = "<<"
        End If
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub


End Class
