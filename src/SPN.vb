' Declares the fields of a Windows Forms form: grid columns made of text columns, one combo box
' column and a long run of checkbox columns, plus two Boolean flags. Each column field is declared
' WithEvents, so any Handles clause in this class that names a column stays attached even when the
' field is reassigned.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class SPN
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The order of these declarations does not set the column order on screen. That comes from the
    ''' order the columns are added to a grid's Columns collection, or from DisplayIndex.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Unlike the text columns beside it, each cell in this column shows a value picked from a
    ''' drop-down list.
    ''' </summary>
    Friend WithEvents SPN_ADL_SEL As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Each checkbox cell can also hold Nothing, for example in a new row, so code that reads these
    ''' values should not assume True or False.
    ''' </summary>
    Friend WithEvents DataGridViewCheckBoxColumn10 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn11 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn12 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn13 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn14 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn15 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn16 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn17 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn18 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn19 As System.Windows.Forms.DataGridViewCheckBoxColumn
    ''' <summary>
    ''' This column has the same type as its neighbours. Its different naming says nothing about its
    ''' role or position.
    ''' </summary>
    Friend WithEvents Column121 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Column122 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn20 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn21 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn22 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn23 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn24 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn25 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn26 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn27 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn28 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn29 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Column123 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Column124 As System.Windows.Forms.DataGridViewCheckBoxColumn

    ''' <summary>
    ''' Public, so code outside the form can read or change it. It is False until something assigns
    ''' it.
    ''' </summary>
    Public saveEnabled As Boolean
    ''' <summary>
    ''' Private, so only this class can change it. Like the public flag, it starts as False.
    ''' </summary>
    Private spnUrtiEnabled As Boolean

End Class
