' Stand-in for the PDF viewer ActiveX control (AxAcroPDFLib.AxAcroPDF), a renderer that can't be had
' here: a plain control that shows which file it was given. It renders nothing.
Imports System.ComponentModel

Namespace Global.AxAcroPDFLib

    Public Class AxAcroPDF
        Inherits Label
        Implements ISupportInitialize

        Private _src As String = ""

        Public Property OcxState As AxHost.State

        ' Its own colours, as the viewer paints its own page: the form behind it is black.
        Public Sub New()
            TextAlign = ContentAlignment.MiddleCenter
            BackColor = SystemColors.Window
            ForeColor = SystemColors.WindowText
        End Sub

        Public Property src As String
            Get
                Return _src
            End Get
            Set(value As String)
                _src = If(value, "")
                Text = _src
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
