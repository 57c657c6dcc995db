''' <summary>
''' Shows a button with a close image and turns their clicks into events: a button click raises
''' Click2, while a close click hides the control and raises Click3. ApplicationName stores its
''' value both in a field and in Button1.Tag. The Tag value "0" shows the close image and also keeps
''' the hover background in place after the mouse leaves; any other value hides the close image and
''' lets the plain background come back. The button's caption comes from the control's own name when
''' it loads.
''' </summary>
Public Class UserBT
    Public Delegate Sub ColorChangedEventHandler(ByVal sender As Object, ByVal e As EventArgs)
    Public Event Click2 As ColorChangedEventHandler
    Public Event Click3 As ColorChangedEventHandler
    Private _ApplicationName As String = String.Empty
    Private _Buttonbj As System.Drawing.Image
    Private _ButtonImage As System.Drawing.Image = Nothing

    Private Sub PictureBox1关闭标签_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1关闭标签.Click
        Try
            Me.Visible = False
            ' If a Click3 handler throws, the control is shown again and the exception goes to
            ' 写入错误日志.
            RaiseEvent Click3(Me, e)
        Catch ex As Exception
            Me.Visible = True
            写入错误日志(ex)
        End Try

    End Sub
    Private Sub PictureBox1关闭标签_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1关闭标签.MouseEnter, Button1.MouseEnter
        Try
            Me.Button1.BackgroundImage = My.Resources.SVG_L
        Catch ex As Exception

        End Try
    End Sub
    Private Sub Button1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.MouseLeave, PictureBox1关闭标签.MouseLeave
        Try
            ' If Tag is Nothing, ToString throws here and the exception is swallowed, so the
            ' background stays as it is.
            If Button1.Tag.ToString.Trim = "0" Then
            Else
                Me.Button1.BackgroundImage = My.Resources.SVG
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub UserBT_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' For example, a control named "UserBT3" gets the caption "3".
            Button1.Text = Me.Name.ToString.Replace("UserBT", "")
        Catch ex As Exception

        End Try

    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            RaiseEvent Click2(Me, e)
        Catch ex As Exception
        End Try
    End Sub

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Property ApplicationName() As String
        Get
            Return Me._ApplicationName
        End Get
        Set(ByVal value As String)
            Me._ApplicationName = value
            ' The Tag is the state that the mouse-leave handler reads, so both the close image and
            ' the hover behaviour follow this value.
            Button1.Tag = value

            If Button1.Tag.ToString.Trim = "0" Then
                Me.PictureBox1关闭标签.Visible = True
            Else
                Me.PictureBox1关闭标签.Visible = False
            End If
        End Set
    End Property
    Public Property Buttonbj() As System.Drawing.Image
        Get
            Return Me._Buttonbj
        End Get
        Set(ByVal value As System.Drawing.Image)
            Me._Buttonbj = value
            ' Assigning Nothing stores it but keeps the button's current background.
            If Not Me._Buttonbj Is Nothing Then
                Me.Button1.BackgroundImage = _Buttonbj
            End If
        End Set
    End Property

End Class
