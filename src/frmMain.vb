Imports System.IO.Ports
Imports Microsoft.Win32
Imports System.Net.Sockets
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents chkLocalPort As System.Windows.Forms.CheckBox
    Friend WithEvents txtLocalPort As System.Windows.Forms.TextBox
    Friend WithEvents txtLocalPort2 As System.Windows.Forms.TextBox
    Friend WithEvents chkLocalPort2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents numNoAct As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkNoAct As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents numNoAct2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkNoAct2 As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' This array stays Nothing until it is assigned. Reading its Length or looping over it with
    ''' For Each before then raises a NullReferenceException.
    ''' </summary>
    Private comsInSys() As String
    ''' <summary>
    ''' This field is Nothing until a node is assigned, so code that reads it must allow for that. A
    ''' TreeNode also belongs to at most one tree at a time, and adding it to a second tree without
    ''' removing it first throws.
    ''' </summary>
    Private rNode As TreeNode

    ''' <summary>
    ''' UInt16 holds 0 to 65535, the same range as a TCP or UDP port number, and defaults to 0 until
    ''' assigned. With Visual Basic's default integer overflow checks, converting a larger value
    ''' such as 70000 into it throws an OverflowException rather than wrapping.
    ''' </summary>
    Private mPort As UInt16
#Region "    Form"

#End Region
End Class
