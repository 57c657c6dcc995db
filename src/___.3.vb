' Fills the print-template combo box with template files from a folder under the program
' directory, filtered by 状态 (1 or 2), then restores the template name saved in the config file for
' that 状态.
Imports System.Data.SqlClient

Imports Microsoft.Win32
Imports 通用.公共函数
Imports 字符串资源.字符串表

Partial Public Class 入库单
    Inherits System.Windows.Forms.Form

    Sub 读取模板()
        Try
            Dim i As Integer = 0
            Dim 值 As String
            Dim 模板 As New ArrayList
            值 = 程序目录 & 取字符串(19610)
            If 值 = "" Then
                MsgBox(取字符串(123298))
                Exit Sub
            End If
            '导入模板
            模板 = 获取文件列表(值)


            ' A file is listed only if its path contains the shared marker and also the marker for
            ' the current 状态.
            For i = 0 To 模板.Count - 1
                If 模板(i).ToString.Contains(取字符串(19630)) Then
                    If 状态 = 1 Then
                        If 模板(i).ToString.Contains(取字符串(2736)) Then
                            ' Removing the folder prefix leaves only the relative file name for
                            ' display.
                            ComboBox1打印模板.Items.Add(模板(i).ToString.Replace(程序目录 & 取字符串(19610), ""))
                        End If
                    End If
                    If 状态 = 2 Then
                        If 模板(i).ToString.Contains(取字符串(51022)) Then
                            ComboBox1打印模板.Items.Add(模板(i).ToString.Replace(程序目录 & 取字符串(19610), ""))
                        End If
                    End If
                End If
            Next
            ' The first entry is the default until a saved choice replaces it.
            ComboBox1打印模板.SelectedIndex = 0

            If 状态 = 1 Then
                ' An empty saved value keeps that default.
                If 读取配置(取字符串(18632), 取字符串(123318), "", 配置文件).ToString <> "" Then
                    ComboBox1打印模板.Text = 读取配置(取字符串(18632), 取字符串(123318), "", 配置文件).ToString
                End If
            End If
            If 状态 = 2 Then
                If 读取配置(取字符串(18632), 取字符串(123344), "", 配置文件).ToString <> "" Then
                    ComboBox1打印模板.Text = 读取配置(取字符串(18632), 取字符串(123344), "", 配置文件).ToString
                End If
            End If

        Catch ex As Exception
            记录错误(ex)
        End Try
    End Sub
End Class
