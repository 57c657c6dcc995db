Partial Public Class 添加操作员vb
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validates the form and builds an encrypted permission string for each group of check boxes.
    ''' It then runs the registration check and, depending on 员工是否修改, either inserts a new operator
    ''' or updates the operator identified by 员工修改id. Every validation failure shows a tip and
    ''' returns with the form still open.
    ''' </summary>
    Private Sub Button1确定保存_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1确定保存.Click
        Try


            ' The name is trimmed before the empty check, so a name of only spaces is rejected,
            ' and the trimmed value is what gets stored.
            Dim name As String = TextBox1姓名.Text.Trim()
            If name = "" Then
                CommonTools.Utility.ShowTip("请填写姓名", TextBox1姓名) : TextBox1姓名.Focus() : Exit Sub
            End If

            ' Only when adding, the name is lowercased before comparing, so "SuperAdmin" or
            ' "SUPERADMIN" is refused as well; editing skips this check.
            If 员工是否修改 = False Then
                If name.ToLower = "superadmin" Then
                    CommonTools.Utility.ShowTip("此用户名已经存在，请更换用户名", TextBox1姓名) : TextBox1姓名.Focus() : Exit Sub
                End If
            End If

            ' lpwd stays empty unless one of the branches below produces an encrypted password.
            Dim lpwd As String = ""


            ' When adding, a password is required and must match the confirmation after both are
            ' trimmed; lpwd gets the encrypted password only when all three checks pass.
            If 员工是否修改 = False Then

                If TextBox1密码.Text.Trim() = "" Then
                    CommonTools.Utility.ShowTip("请填写密码", TextBox1密码) : TextBox1密码.Focus() : Exit Sub
                ElseIf TextBox1确定密码.Text.Trim() = "" Then
                    CommonTools.Utility.ShowTip("请确认密码", TextBox1确定密码) : TextBox1确定密码.Focus() : Exit Sub
                ElseIf TextBox1确定密码.Text.Trim() <> TextBox1密码.Text.Trim() Then
                    CommonTools.Utility.ShowTip("确定密码和密码不一致", TextBox1确定密码) : Exit Sub
                Else
                    lpwd = CommonTools.Utility.Encrypt(TextBox1密码.Text.Trim(), CommonTools.Utility.MakeKey(TextStore.TextTable.GetText(18036))) '密码加密
                End If

            Else
                ' When editing, an empty password box leaves lpwd empty, which later drops the
                ' password part from the update. A non-empty password must be confirmed and must
                ' match.
                If TextBox1密码.Text.Trim() = "" Then
                Else
                    If TextBox1确定密码.Text.Trim() = "" Then
                        CommonTools.Utility.ShowTip("确定密码和密码不一致", TextBox1确定密码) : TextBox1确定密码.Focus() : Exit Sub
                    Else
                        If TextBox1确定密码.Text.Trim() <> TextBox1密码.Text.Trim() Then
                            CommonTools.Utility.ShowTip("确定密码和密码不一致", TextBox1确定密码) : Exit Sub
                        Else
                            lpwd = CommonTools.Utility.Encrypt(TextBox1密码.Text.Trim(), CommonTools.Utility.MakeKey(TextStore.TextTable.GetText(18036))) '密码加密
                        End If
                    End If
                End If
            End If


            '权限获取
            Dim allqx As String = ""
            ' Each permission group is a four-slot array whose slots all start as text 7104. A
            ' slot is replaced by a per-action text when its box is checked. In this group only
            ' slots 0 and 2 can change; slots 1 and 3 always keep the default.
            Dim gongsixx1(3) As String : gongsixx1(0) = TextStore.TextTable.GetText(7104) : gongsixx1(1) = TextStore.TextTable.GetText(7104) : gongsixx1(2) = TextStore.TextTable.GetText(7104) : gongsixx1(3) = TextStore.TextTable.GetText(7104)
            If CheckBox1公司信息查看.Checked Then gongsixx1(0) = TextStore.TextTable.GetText(136432)
            If CheckBox1公司信息修改.Checked Then gongsixx1(2) = TextStore.TextTable.GetText(136438)
            ' The four slots are joined with text 23214 between them, then encrypted with the same
            ' key as the password. For example, with only the view box checked, the plain string
            ' is text 136432, separator, text 7104, separator, text 7104, separator, text 7104.
            allqx = gongsixx1(0) & TextStore.TextTable.GetText(23214) & gongsixx1(1) & TextStore.TextTable.GetText(23214) & gongsixx1(2) & TextStore.TextTable.GetText(23214) & gongsixx1(3)
            allqx = CommonTools.Utility.Encrypt(allqx, CommonTools.Utility.MakeKey(TextStore.TextTable.GetText(18036)))
            Dim gongsixx As String()
            ' In this group slots 0 to 3 follow the view, add, modify and delete boxes using texts
            ' 136432, 136444, 136450 and 136456. The groups below reuse the same four texts in the
            ' same slot order.
            ReDim gongsixx(3) : gongsixx(0) = TextStore.TextTable.GetText(7104) : gongsixx(1) = TextStore.TextTable.GetText(7104) : gongsixx(2) = TextStore.TextTable.GetText(7104) : gongsixx(3) = TextStore.TextTable.GetText(7104)
            Dim allqx1 = ""
            If CheckBox1员工查看.Checked Then gongsixx(0) = TextStore.TextTable.GetText(136432)
            If CheckBox1员工添加.Checked Then gongsixx(1) = TextStore.TextTable.GetText(136444)
            If CheckBox1员工修改.Checked Then gongsixx(2) = TextStore.TextTable.GetText(136450)
            If CheckBox1员工删除.Checked Then gongsixx(3) = TextStore.TextTable.GetText(136456)
            allqx1 = gongsixx(0) & TextStore.TextTable.GetText(23214) & gongsixx(1) & TextStore.TextTable.GetText(23214) & gongsixx(2) & TextStore.TextTable.GetText(23214) & gongsixx(3)
            allqx1 = CommonTools.Utility.Encrypt(allqx1, CommonTools.Utility.MakeKey(TextStore.TextTable.GetText(18036)))

            Dim gongsixx2 As String()
            ReDim gongsixx2(3) : gongsixx2(0) = TextStore.TextTable.GetText(7104) : gongsixx2(1) = TextStore.TextTable.GetText(7104) : gongsixx2(2) = TextStore.TextTable.GetText(7104) : gongsixx2(3) = TextStore.TextTable.GetText(7104)
            Dim allqx2 = ""
            If CheckBox1分类信息1.Checked Then gongsixx2(0) = TextStore.TextTable.GetText(136432)
            If CheckBox1分类信息2.Checked Then gongsixx2(1) = TextStore.TextTable.GetText(136444)
            If CheckBox1分类信息3.Checked Then gongsixx2(2) = TextStore.TextTable.GetText(136450)
            If CheckBox1分类信息4.Checked Then gongsixx2(3) = TextStore.TextTable.GetText(136456)
            allqx2 = gongsixx2(0) & TextStore.TextTable.GetText(23214) & gongsixx2(1) & TextStore.TextTable.GetText(23214) & gongsixx2(2) & TextStore.TextTable.GetText(23214) & gongsixx2(3)
            allqx2 = CommonTools.Utility.Encrypt(allqx2, CommonTools.Utility.MakeKey(TextStore.TextTable.GetText(18036)))


            Dim fenleiinfo As String()
            ' Each remaining group repeats the default-fill, check, join and encrypt steps for its
            ' own four boxes, producing allqx3 through allqx0.
            ReDim fenleiinfo(3) : fenleiinfo(0) = TextStore.TextTable.GetText(7104) : fenleiinfo(1) = TextStore.TextTable.GetText(7104) : fenleiinfo(2) = TextStore.TextTable.GetText(7104) : fenleiinfo(3) = TextStore.TextTable.GetText(7104)
            Dim allqx3 = ""
            If CheckBox2供应商1.Checked Then fenleiinfo(0) = TextStore.TextTable.GetText(136432)
            If CheckBox2供应商2.Checked Then fenleiinfo(1) = TextStore.TextTable.GetText(136444)
            If CheckBox2供应商3.Checked Then fenleiinfo(2) = TextStore.TextTable.GetText(136450)
            If CheckBox2供应商4.Checked Then fenleiinfo(3) = TextStore.TextTable.GetText(136456)
            allqx3 = fenleiinfo(0) & TextStore.TextTable.GetText(23214) & fenleiinfo(1) & TextStore.TextTable.GetText(23214) & fenleiinfo(2) & TextStore.TextTable.GetText(23214) & fenleiinfo(3)
            allqx3 = CommonTools.Utility.Encrypt(allqx3, CommonTools.Utility.MakeKey(TextStore.TextTable.GetText(18036)))

            Dim fenleiinfo4 As String()
            ReDim fenleiinfo4(3) : fenleiinfo4(0) = TextStore.TextTable.GetText(7104) : fenleiinfo4(1) = TextStore.TextTable.GetText(7104) : fenleiinfo4(2) = TextStore.TextTable.GetText(7104) : fenleiinfo4(3) = TextStore.TextTable.GetText(7104)
            Dim allqx4 = ""
            If CheckBox2商品中心1.Checked Then fenleiinfo4(0) = TextStore.TextTable.GetText(136432)
            If CheckBox2商品中心2.Checked Then fenleiinfo4(1) = TextStore.TextTable.GetText(136444)
            If CheckBox2商品中心3.Checked Then fenleiinfo4(2) = TextStore.TextTable.GetText(136450)
            If CheckBox2商品中心4.Checked Then fenleiinfo4(3) = TextStore.TextTable.GetText(136456)
            allqx4 = fenleiinfo4(0) & TextStore.TextTable.GetText(23214) & fenleiinfo4(1) & TextStore.TextTable.GetText(23214) & fenleiinfo4(2) & TextStore.TextTable.GetText(23214) & fenleiinfo4(3)
            allqx4 = CommonTools.Utility.Encrypt(allqx4, CommonTools.Utility.MakeKey(TextStore.TextTable.GetText(18036)))
            Dim fenleiinfo5 As String()
            ReDim fenleiinfo5(3) : fenleiinfo5(0) = TextStore.TextTable.GetText(7104) : fenleiinfo5(1) = TextStore.TextTable.GetText(7104) : fenleiinfo5(2) = TextStore.TextTable.GetText(7104) : fenleiinfo5(3) = TextStore.TextTable.GetText(7104)
            Dim allqx5 = ""
            If CheckBox2入库1.Checked Then fenleiinfo5(0) = TextStore.TextTable.GetText(136432)
            If CheckBox2入库2.Checked Then fenleiinfo5(1) = TextStore.TextTable.GetText(136444)
            If CheckBox2入库3.Checked Then fenleiinfo5(2) = TextStore.TextTable.GetText(136450)
            If CheckBox2入库4.Checked Then fenleiinfo5(3) = TextStore.TextTable.GetText(136456)
            allqx5 = fenleiinfo5(0) & TextStore.TextTable.GetText(23214) & fenleiinfo5(1) & TextStore.TextTable.GetText(23214) & fenleiinfo5(2) & TextStore.TextTable.GetText(23214) & fenleiinfo5(3)
            allqx5 = CommonTools.Utility.Encrypt(allqx5, CommonTools.Utility.MakeKey(TextStore.TextTable.GetText(18036)))
            Dim fenleiinfo6 As String()
            ReDim fenleiinfo6(3) : fenleiinfo6(0) = TextStore.TextTable.GetText(7104) : fenleiinfo6(1) = TextStore.TextTable.GetText(7104) : fenleiinfo6(2) = TextStore.TextTable.GetText(7104) : fenleiinfo6(3) = TextStore.TextTable.GetText(7104)
            Dim allqx6 = ""
            If CheckBox2出库1.Checked Then fenleiinfo6(0) = TextStore.TextTable.GetText(136432)
            If CheckBox2出库2.Checked Then fenleiinfo6(1) = TextStore.TextTable.GetText(136444)
            If CheckBox2出库3.Checked Then fenleiinfo6(2) = TextStore.TextTable.GetText(136450)
            If CheckBox2出库4.Checked Then fenleiinfo6(3) = TextStore.TextTable.GetText(136456)
            allqx6 = fenleiinfo6(0) & TextStore.TextTable.GetText(23214) & fenleiinfo6(1) & TextStore.TextTable.GetText(23214) & fenleiinfo6(2) & TextStore.TextTable.GetText(23214) & fenleiinfo6(3)
            allqx6 = CommonTools.Utility.Encrypt(allqx6, CommonTools.Utility.MakeKey(TextStore.TextTable.GetText(18036)))

            Dim fenleiinfo8 As String()
            ReDim fenleiinfo8(3) : fenleiinfo8(0) = TextStore.TextTable.GetText(7104) : fenleiinfo8(1) = TextStore.TextTable.GetText(7104) : fenleiinfo8(2) = TextStore.TextTable.GetText(7104) : fenleiinfo8(3) = TextStore.TextTable.GetText(7104)
            Dim allqx8 = ""
            If CheckBox2汇总1.Checked Then fenleiinfo8(0) = TextStore.TextTable.GetText(136432)
            ' Slot 1 of this group has no check box and is reset to the default, so only slots 0,
            ' 2 and 3 follow the form.
            fenleiinfo8(1) = TextStore.TextTable.GetText(7104)
            If CheckBox2汇总3.Checked Then fenleiinfo8(2) = TextStore.TextTable.GetText(136450)
            If CheckBox2汇总4.Checked Then fenleiinfo8(3) = TextStore.TextTable.GetText(136456)
            allqx8 = fenleiinfo8(0) & TextStore.TextTable.GetText(23214) & fenleiinfo8(1) & TextStore.TextTable.GetText(23214) & fenleiinfo8(2) & TextStore.TextTable.GetText(23214) & fenleiinfo8(3)
            allqx8 = CommonTools.Utility.Encrypt(allqx8, CommonTools.Utility.MakeKey(TextStore.TextTable.GetText(18036)))

            Dim fenleiinfo0 As String()
            ReDim fenleiinfo0(3) : fenleiinfo0(0) = TextStore.TextTable.GetText(7104) : fenleiinfo0(1) = TextStore.TextTable.GetText(7104) : fenleiinfo0(2) = TextStore.TextTable.GetText(7104) : fenleiinfo0(3) = TextStore.TextTable.GetText(7104)
            Dim allqx0 = ""
            If CheckBox2程序设置1.Checked Then fenleiinfo0(0) = TextStore.TextTable.GetText(136432)
            ' In this group only slots 0 and 2 follow check boxes; slots 1 and 3 are fixed at the
            ' default.
            fenleiinfo0(1) = TextStore.TextTable.GetText(7104)
            If CheckBox2程序设置3.Checked Then fenleiinfo0(2) = TextStore.TextTable.GetText(136450)
            fenleiinfo0(3) = TextStore.TextTable.GetText(7104)
            allqx0 = fenleiinfo0(0) & TextStore.TextTable.GetText(23214) & fenleiinfo0(1) & TextStore.TextTable.GetText(23214) & fenleiinfo0(2) & TextStore.TextTable.GetText(23214) & fenleiinfo0(3)
            allqx0 = CommonTools.Utility.Encrypt(allqx0, CommonTools.Utility.MakeKey(TextStore.TextTable.GetText(18036)))


            ' Unlike the grouped permissions, this single flag is neither joined nor encrypted; it
            ' holds text 7104 unless its box is checked.
            Dim qxstr7 As String = TextStore.TextTable.GetText(7104)
            If CheckBox1利润分析.Checked Then qxstr7 = TextStore.TextTable.GetText(55148) '查看利润分析字符串


            '弱验证比较模块开始
            Dim num As Integer = 0
            ' The loop sums 0 through 100, so num ends at 5050, and the comparison below passes as
            ' long as this loop is unchanged.
            For kk = 0 To 100
                num = num + kk
            Next
            Dim isPass As Boolean = True

            ' The registration dialog is shown only when RegisterCode equals the decrypted text
            ' 18552 and RegisterCheckCode does not. In that case isPass becomes false and the save
            ' stops after the dialog closes, whatever happens inside it. If RegisterCode differs,
            ' this block leaves isPass true.
            If CommonTools.Utility.RegisterCode = CommonTools.Utility.Decrypt(TextStore.TextTable.GetText(18552), CommonTools.Utility.MakeKey(TextStore.TextTable.GetText(18036))) Then
                If CommonTools.Utility.RegisterCheckCode = CommonTools.Utility.Decrypt(TextStore.TextTable.GetText(18552), CommonTools.Utility.MakeKey(TextStore.TextTable.GetText(18036))) Then
                Else '如果没注册
                    isPass = False
                    Dim frm As New 程序注册
                    frm.ShowDialog()
                End If
            End If

            If num = 5050 Then

            Else
                isPass = False
            End If

            '弱验证比较模块结束

            If isPass = False Then Exit Sub

            ' Doubling single quotes lets the name sit inside a quoted SQL literal; for example,
            ' O'Neil becomes O''Neil.
            Dim sqlName As String = name.Replace("'", "''")

            If 员工是否修改 = False Then
                If isPass = False Then Exit Sub
                '添加员工操作数据库
                Dim lpwd1696 As String = ""
                ' lpwd1696 takes text 123554 when the database type equals text 190, and text
                ' 55148 otherwise. It is written into the new row right after the password.
                If DataAccess.SqliteHelper.DatabaseType = TextStore.TextTable.GetText(190) Then lpwd1696 = TextStore.TextTable.GetText(123554) Else lpwd1696 = TextStore.TextTable.GetText(55148)
                If DataAccess.SqliteHelper.DatabaseType = TextStore.TextTable.GetText(190) Then
                    ' The values are concatenated in a fixed order: allqx0, allqx8, allqx6 down to
                    ' allqx1, allqx, name, password, lpwd1696, qxstr7. They are joined by texts
                    ' 55048, 55058 and 44860, so this order must match the statement that text
                    ' 136462 begins.
                    DataAccess.SqliteHelper.ExecuteSql(TextStore.TextTable.GetText(136462) & allqx0 & TextStore.TextTable.GetText(55048) & allqx8 & TextStore.TextTable.GetText(55048) & allqx6 & TextStore.TextTable.GetText(55048) & allqx5 & TextStore.TextTable.GetText(55048) & allqx4 & TextStore.TextTable.GetText(55048) & allqx3 & TextStore.TextTable.GetText(55048) & allqx2 & TextStore.TextTable.GetText(55048) & allqx1 & TextStore.TextTable.GetText(55048) & allqx & TextStore.TextTable.GetText(55048) & sqlName & TextStore.TextTable.GetText(55048) & lpwd & TextStore.TextTable.GetText(55058) & lpwd1696 & TextStore.TextTable.GetText(44860) & qxstr7 & TextStore.TextTable.GetText(61646)) '员工表
                Else
                    DataAccess.SqliteHelper.ExecuteSql(TextStore.TextTable.GetText(136462) & allqx0 & TextStore.TextTable.GetText(55048) & allqx8 & TextStore.TextTable.GetText(55048) & allqx6 & TextStore.TextTable.GetText(55048) & allqx5 & TextStore.TextTable.GetText(55048) & allqx4 & TextStore.TextTable.GetText(55048) & allqx3 & TextStore.TextTable.GetText(55048) & allqx2 & TextStore.TextTable.GetText(55048) & allqx1 & TextStore.TextTable.GetText(55048) & allqx & TextStore.TextTable.GetText(55048) & sqlName & TextStore.TextTable.GetText(55048) & lpwd & TextStore.TextTable.GetText(55058) & lpwd1696 & TextStore.TextTable.GetText(44860) & qxstr7 & TextStore.TextTable.GetText(61646)) '员工表
                End If

                添加操作员操作数据库 = True

                ' Text 136758 is appended to the name as the confirmation shown after adding.
                CommonTools.Utility.ShowMessage(name & TextStore.TextTable.GetText(136758), True, 1, 1)
                ' Setting DialogResult closes a form shown with ShowDialog and returns OK to the
                ' caller; 添加操作员操作数据库 additionally records that a write happened.
                DialogResult = DialogResult.OK
            Else
                If isPass = False Then Exit Sub
                ' The password fragment is wrapped in texts 136776 and 23822 only when a new
                ' password was typed. With an empty password box the fragment becomes empty, so
                ' the stored password is not touched.
                Dim Xymd5pwd As String = TextStore.TextTable.GetText(136776) & lpwd & TextStore.TextTable.GetText(23822)
                If TextBox1密码.Text.Trim() = "" Then Xymd5pwd = ""
                ' The trimmed box text is compared with text 25888. On a match, only the name and
                ' the optional password are written for the row 员工修改id.
                If TextBox1姓名.Text.Trim() = TextStore.TextTable.GetText(25888) Then ' 如果是超级管理员
                    '如果当前是修改超级管理员，不修改超管权限
                    DataAccess.SqliteHelper.ExecuteSql(TextStore.TextTable.GetText(136794) & name & TextStore.TextTable.GetText(23822) & Xymd5pwd & TextStore.TextTable.GetText(44122) & 员工修改id)
                Else ' 如果不是修改超管
                    ' For any other operator, the qxstr7 flag, every permission string and the
                    ' escaped name are rewritten, with the optional password fragment placed last
                    ' before the id condition. Each text between values must stay paired with the
                    ' value that follows it.
                    DataAccess.SqliteHelper.ExecuteSql(TextStore.TextTable.GetText(136852) & qxstr7 & TextStore.TextTable.GetText(136920) & allqx & TextStore.TextTable.GetText(96678) & sqlName & TextStore.TextTable.GetText(136954) & allqx1 & TextStore.TextTable.GetText(136982) & allqx2 & TextStore.TextTable.GetText(137016) & allqx3 & TextStore.TextTable.GetText(137054) & allqx4 & TextStore.TextTable.GetText(137098) & allqx5 & TextStore.TextTable.GetText(137118) & allqx6 & TextStore.TextTable.GetText(137140) & allqx8 & TextStore.TextTable.GetText(137166) & allqx0 & TextStore.TextTable.GetText(55758) & Xymd5pwd & TextStore.TextTable.GetText(44122) & 员工修改id)
                End If
                添加操作员操作数据库 = True
                ' Text 85224 is appended to the name as the edit confirmation, where adding uses
                ' 136758.
                CommonTools.Utility.ShowMessage(name & TextStore.TextTable.GetText(85224), True, 1, 1)
                DialogResult = DialogResult.OK
            End If


            '如果是 ELSE 则为修改员工

        Catch ex As Exception
            ' Any exception, including one from the database calls, goes to HandleError. When the
            ' failure comes before DialogResult is set, the form stays open so the user can retry.
            CommonTools.Utility.HandleError(ex)
        End Try
    End Sub
End Class
