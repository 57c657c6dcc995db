Imports 公用
''' <summary>
''' 入库单 备注1-6 的标签文字和输入框宽度（入库单.设置大小 读取同一节、同样的键）。空白表示用默认的“备注N”和设计宽度。
''' </summary>
Public Class Form2_自定义出入单备注
    ''' <summary>
    ''' Key strings for the label texts of 备注1 to 备注6, by index. 宽度键 holds the width keys in the
    ''' same order, and both arrays need six entries for the 0 To 5 loops below.
    ''' </summary>
    Private ReadOnly 名称键() As String = {"d7y3jvPs3Z3ntHWl", "JSzo79OTcRw=", "Nd2Y7mZoKcQ=", "6QsdcUMBn2o=", "BAu/c4SnoYU=", "AhBmWFGEm2U="}
    Private ReadOnly 宽度键() As String = {"6ybNG49VH/A=", "9Y5g3NKIkBw=", "xn+58f0D7VU=", "32D2uqf16CI=", "QgUIhGlsLx4=", "16K2lQXxuFI="}

    ''' <summary>
    ''' Looks the box up by name among the form's direct controls. For example, i = 2 gives
    ''' TextBox1备注3名称. A name that is not found gives Nothing, so the later .Text fails and 出错
    ''' handles it.
    ''' </summary>
    Private Function 名称框(ByVal i As Integer) As TextBox
        Return CType(Me.Controls("TextBox1备注" & (i + 1) & "名称"), TextBox)
    End Function

    Private Function 宽度框(ByVal i As Integer) As TextBox
        Return CType(Me.Controls("TextBox1备注" & (i + 1) & "宽度"), TextBox)
    End Function

    ''' <summary>
    ''' Reads each label and width from the same INI section and keys that the save writes. A key
    ''' that is not present comes back as the empty default given here.
    ''' </summary>
    Private Sub Form2_自定义出入单备注_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            For i As Integer = 0 To 5
                名称框(i).Text = 公用模块.读INI项("XrwG8cd1vOs=", 名称键(i), "", 公用模块.配置文件位置).ToString()
                宽度框(i).Text = 公用模块.读INI项("XrwG8cd1vOs=", 宽度键(i), "", 公用模块.配置文件位置).ToString()
            Next
        Catch ex As Exception
            出错(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the trimmed text of every box, empty ones included. The form closes only after all
    ''' twelve writes have finished without an exception.
    ''' </summary>
    Private Sub Button1保存_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1保存.Click
        Try
            For i As Integer = 0 To 5
                公用模块.写INI项("XrwG8cd1vOs=", 名称键(i), 名称框(i).Text.Trim, 公用模块.配置文件位置)
                公用模块.写INI项("XrwG8cd1vOs=", 宽度键(i), 宽度框(i).Text.Trim, 公用模块.配置文件位置)
            Next
            Me.Close()
        Catch ex As Exception
            出错(ex)
        End Try
    End Sub

    Private Sub Button1关闭_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1关闭.Click
        Me.Close()
    End Sub
End Class
