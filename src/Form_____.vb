' Partial Windows Forms class that starts each instance with empty SQL and condition strings and
' zero totals, builds its controls in the constructor, and releases designer components on
' disposal.
Imports System.Data.SqlClient
Imports norrivan.Module本模块

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form_利润分析
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Dim 字符串_出货SQL语句 As String = ""
    Dim 字符串_出货_查询条件 As String = ""
    Dim 双精度_出货_总收入 As Double = 0


    Dim 字符串_进货SQL语句 As String = ""
    Dim 字符串_进货_查询条件 As String = ""
    Dim 双精度_进货_总支出 As Double = 0

    Dim 字符串_自定义费用SQL语句 As String = ""

    ''' <summary>
    ''' InitializeComponent must run before any control on the form is used.
    ''' </summary>
    Sub New()

        ' 此调用是设计器所必需的。
        InitializeComponent()

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally ensures the base form still disposes if releasing components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
