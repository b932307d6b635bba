<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every control in Form1.Controls.Designer.vb is declared Friend WithEvents. Any code in the
    ''' assembly can reach these controls directly, and every Handles clause that names one depends
    ''' on its exact field name. Renaming a field therefore breaks handlers outside that
    ''' declaration, not only there. This field stays Nothing until something assigns it, so code
    ''' that disposes it must test for Nothing first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' At class level, Dim declares a Private field. This one starts as Nothing, and calling any
    ''' member on it before it is assigned throws NullReferenceException.
    ''' </summary>
    Dim vision_nr As String
    ''' <summary>
    ''' Software_Type starts at 0. Before it is assigned, that value cannot be told apart from a
    ''' deliberately stored 0.
    ''' </summary>
    Dim Software_Type As Integer

End Class
