' My.Resources: the program's resource classes. The original art is not in the repository, so every
' image name returns one small blank placeholder bitmap. Non-image resources are served by name
' through ResourceManager.GetObject (src/Form1.6.vb:139-259, src/____.5.vb:157).

Namespace My.Resources

    Friend Module Resources

        Friend ReadOnly 空白图片 As New Global.System.Drawing.Bitmap(1, 1)

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New 内置资源管理器()
                End If
                Return resourceMan
            End Get
        End Property

        ' The resources read by name.
        Private Class 内置资源管理器
            Inherits Global.System.Resources.ResourceManager

            Public Sub New()
                MyBase.New("norrivan.Resources", GetType(Resources).Assembly)
            End Sub

            Public Overrides Function GetObject(name As String) As Object
                Select Case name
                    Case "dungb.zd"
                        Return ""
                    Case "Excel"
                        Return Global.StandIn.DatabaseTemplate.TemplateBytes()
                    Case "CodeBuilder", "InteropExcel", "InteropOffice", "InteropVbeInterop", "MicrosoftVbeInterop", "OmniCore", "OmniCorexml", "Server"
                        Return New Byte() {}
                    Case "金色0"
                        Return 空白图片
                End Select
                Return MyBase.GetObject(name)
            End Function
        End Class

        Friend ReadOnly A As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly A1 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly A2 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly AccessoryManagerI_001 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly B As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly BH As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly BlueButtonBlank100x27 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly BlueButtonBlank55x16 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly BlueButtonyellow100x27 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly ButtonBackground1 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly ButtonBackground2 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly ButtonBackground3 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly C As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly Close As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly DialogBG As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly Edit As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly Excel2 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly ExplorerBar_TaskButtonBg As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly Frame_ExportButtonConnection As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly Information2 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly LW007 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly LW1 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly LW3 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly Lock As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly Mod_ConsoleArea As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly More As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly Piano_bg As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly Print216 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly PrintPreview As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly Printer As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly Printer_32x32 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly ProgressBar2 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly QQ As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly RED As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly Rbg As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly SVG As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly SVG_L As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly SVG_X1 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly SanJiao1 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly SanJiao2 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly Save As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly Save_16x16 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly Search As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly Settings16 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly Table As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly Untitled_1 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly V06a_蓝色带浅边 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly V06b_蓝色 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly V08 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly YuanCornerAntiCopy As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly _006 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly _007 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly _1 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly _128 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly _1366965707_6 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly _181 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly _19 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly _1ggee As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly _2 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly _21 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly _22w1__ As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly _22w1_有背景_1_ As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly _23 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly _32 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly _4 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly _47 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly _6 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly _9 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly _New2 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly _editor As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly a5 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly back As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly back1 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly beijingg As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly bg5 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly blue As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly btn As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly btn2 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly btn_background As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly button As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly button1 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly button1_Skin As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly button2 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly button3 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly button_bg As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly button_bg1 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly button_bg_01 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly button_bg_02 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly button_bg_03 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly button_bg_04 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly button_blue_bg As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly canyu As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly canyu2 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly dc As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly deep_blue_panel As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly excel As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly excel_icon As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly form1 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly lwp_textures_16_ As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly menubj As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly nopic As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly p_10 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly p_22_u As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly p_35_u As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly p_37_s As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly p_大 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly panel2 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly print As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly print_24 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly print__2_ As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly qh_打印 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly renmin As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly sum__1_ As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly tabpan1 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly take_off_button As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly taskbar_bg As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly toolstripbackgroundimage_selected As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly waiting As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly window_gtk As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly wutu As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly ywrk_Ylb As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 上传 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 下载底部 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 下载按钮背景 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 主网页 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 二季度打勾 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 产品中心蓝 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 保存 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 保存报表模板 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 全白色背景baner1366x220 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 关闭按钮 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 删除 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 单据_选择联系人 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 回退 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 图片缺失 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 套打模板_005 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 导入 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 导航按钮_选中 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 导航按钮_默认 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 工具背景 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 左指 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 底层长方形背景 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 恢复 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 手掌1 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 手掌2 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 手风琴背景 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 拷贝 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 按钮_蓝 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 按钮_黄 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 按钮背景 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 提示窗口背景 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 搜索 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 操作按钮兰 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 操作按钮橙 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 操作按钮绿 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 显示或隐藏批注 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 查询 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 样式_任务栏按钮_标准_正常 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 橙色按扭 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 每相框圆角1 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 添加 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 白色交易按钮 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 百纳格基调_58_ As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 皮肤1 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 皮肤4 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 确定和取消按钮 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 窗体标题白 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 窗体背景 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 箭头_向右_FILL1_wght400_GRAD0_opsz48 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 系统启动图片 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 纤维材质 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 编辑 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 背影3 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 背景 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 背景2 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 背景img13 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 背景图片 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 输入扩展名_保存 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 进度节点1 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 连接图片 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 选择背景白 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 雷达效果 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 鱼头图片_20140616015616_248_ As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 鱼头图片_20140616015616_248_1 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend ReadOnly 默认图片 As Global.System.Drawing.Bitmap = Resources.空白图片

    End Module

    Friend Class 简用资源_图片
        Friend Shared ReadOnly 修改 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend Shared ReadOnly 删除 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend Shared ReadOnly 头部上背景 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend Shared ReadOnly 按钮 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend Shared ReadOnly 添加 As Global.System.Drawing.Bitmap = Resources.空白图片
    End Class

    Friend Class 资源
        Friend Shared ReadOnly 保存 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend Shared ReadOnly 内容底 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend Shared ReadOnly 删除 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend Shared ReadOnly 权限系统3 As Global.System.Drawing.Bitmap = Resources.空白图片
    End Class

    Friend Class FormTU
        Friend Shared ReadOnly BG As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend Shared ReadOnly OK As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend Shared ReadOnly 删除 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend Shared ReadOnly 背景御花园 As Global.System.Drawing.Bitmap = Resources.空白图片
    End Class

    Friend Class Resources_内置文件
        Friend Shared ReadOnly _06_删除 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend Shared ReadOnly _0_定单_保存 As Global.System.Drawing.Bitmap = Resources.空白图片
        Friend Shared ReadOnly 过滤器 As Global.System.Drawing.Bitmap = Resources.空白图片
    End Class

End Namespace
