' Declares the state of a Windows Forms form: individual numeric up-down and label controls,
' unsized arrays of numeric up-down and combo box controls, a Boolean flag, a constant digit
' string and two twenty-slot _LastSelect arrays.
Imports NorleNix.Language.Language

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_PLC_CommRT
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Friend WithEvents NumericUpDown60 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown59 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown58 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown57 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown56 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown55 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown54 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown53 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown52 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown51 As System.Windows.Forms.NumericUpDown

    ''' <summary>
    ''' These six arrays are declared without bounds, so each one stays Nothing until an array is
    ''' assigned, and indexing it before then throws NullReferenceException.
    ''' </summary>
    Private IDs() As NumericUpDown
    Private type1() As ComboBox
    Private data1() As ComboBox
    Private type2() As ComboBox
    Private data2() As ComboBox
    Private RIDs() As NumericUpDown
    ''' <summary>
    ''' As a Boolean field, this starts as False.
    ''' </summary>
    Private IsLoad As Boolean
    ''' <summary>
    ''' Holds exactly the ten decimal digits, in ascending order.
    ''' </summary>
    Private Const charSet As String = "0123456789"
    ''' <summary>
    ''' The last choice of each of the twenty first operands (T1-T20); indexing past 19 throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Private LastSelect1(19) As _LastSelect
    ''' <summary>
    ''' The same for the twenty second operands.
    ''' </summary>
    Private LastSelect2(19) As _LastSelect
End Class
