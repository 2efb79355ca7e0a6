' Declares a private PictureBox property on the partial frmBuilder form.
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Drawing2D
Imports System.Math

Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "

    ''' <summary>
    ''' Auto-implemented, so it holds Nothing until something assigns it.
    ''' </summary>
    Private Property _picOptionHutchShelf3 As System.Windows.Forms.PictureBox
#End Region

End Class
