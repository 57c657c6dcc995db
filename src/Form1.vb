' Declares, inside the main form, the native entry points of a hardware lock library, the UInteger
' status codes those calls return, the designer-held timers, grid columns and menu items, and the
' form-level fields that carry lock state. Every RY3_ function returns a UInteger status that is
' compared with the RY_ constants, where zero means success. RY3_Open writes a handle through a
' ByRef argument, and the other device calls take that handle by value. A successful open must
' therefore come first, and RY3_Close ends the handle's use. The 锁 fields are class-level, so
' their values last between event handlers.
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


#Region "加密锁API"
    ''' <summary>
    ''' The vendor ID string is marshalled as an ANSI string, the DllImport default. iCount is
    ''' ByRef, so the native side writes the count into the caller's variable, while the status
    ''' comes back separately as the return value.
    ''' </summary>
    <DllImport("ZJ500ABC.dll", EntryPoint:="RY3_Find")>
    Public Shared Function RY3_Find(ByVal strVendorID As String, ByRef iCount As Integer) As UInteger
    End Function
    ' 打开加密锁
    <DllImport("ZJ500ABC.dll", EntryPoint:="RY3_Open")>
    Public Shared Function RY3_Open(ByRef hHandle As UInteger, ByVal iIndex As Integer) As UInteger
    End Function
    ''' <summary>
    ''' Byte arrays are blittable, so the marshaller pins pOutVendorID and native writes land
    ''' directly in the caller's array. The caller must allocate it with enough room before the
    ''' call. Passing Nothing sends a null pointer.
    ''' </summary>
    <DllImport("ZJ500ABC.dll", EntryPoint:="RY3_SetVendorID")>
    Public Shared Function RY3_SetVendorID(ByVal handle As UInteger, ByVal pSeed As String, ByVal len As Integer, ByVal pOutVendorID() As Byte) As UInteger
    End Function
    ''' <summary>
    ''' The PIN goes in as an ANSI string. pRemainCount is an out value written by the native side
    ''' and is independent of the returned status.
    ''' </summary>
    <DllImport("ZJ500ABC.dll", EntryPoint:="RY3_VerifyDevPin")>
    Public Shared Function RY3_VerifyDevPin(ByVal handle As UInteger, ByVal pInPin As String, ByRef pRemainCount As Integer) As UInteger
    End Function
    ''' <summary>
    ''' Both PINs are passed as ANSI strings. TryCount travels by value, so nothing comes back
    ''' through it.
    ''' </summary>
    <DllImport("ZJ500ABC.dll", EntryPoint:="RY3_ChangeDevPin")>
    Public Shared Function RY3_ChangeDevPin(ByVal handle As UInteger, ByVal pOldPin As String, ByVal pNewPin As String, ByVal TryCount As Integer) As UInteger
    End Function

    ' 读加密锁数据
    <DllImport("ZJ500ABC.dll", EntryPoint:="RY3_Read")>
    Public Shared Function RY3_Read(ByVal handle As UInteger, ByVal offset As Integer, ByVal pOutbuf() As Byte, ByVal len As Integer) As UInteger
    End Function
    ' 写加密锁数据
    <DllImport("ZJ500ABC.dll", EntryPoint:="RY3_Write")>
    Public Shared Function RY3_Write(ByVal handle As UInteger, ByVal offset As Integer, ByVal pInbuf As String, ByVal len As Integer) As UInteger
    End Function
    ''' <summary>
    ''' pbuf is pinned and filled in place. len must not exceed pbuf.Length, because no managed
    ''' bounds check happens across the native call.
    ''' </summary>
    <DllImport("ZJ500ABC.dll", EntryPoint:="RY3_ReadShare")>
    Public Shared Function RY3_ReadShare(ByVal handle As UInteger, ByVal offset As Integer, ByVal pbuf() As Byte, ByVal len As Integer) As UInteger
    End Function
    ''' <summary>
    ''' Uses the same offset, buffer and length order as RY3_ReadShare, but here pbuf is only read
    ''' by the native side.
    ''' </summary>
    <DllImport("ZJ500ABC.dll", EntryPoint:="RY3_WriteShare")>
    Public Shared Function RY3_WriteShare(ByVal handle As UInteger, ByVal offset As Integer, ByVal pbuf() As Byte, ByVal len As Integer) As UInteger
    End Function

    ''' <summary>
    ''' flag is passed through unchanged as a 32-bit integer.
    ''' </summary>
    <DllImport("ZJ500ABC.dll", EntryPoint:="RY3_LEDControl")>
    Public Shared Function RY3_LEDControl(ByVal handle As UInteger, ByVal flag As Integer) As UInteger
    End Function
    ' 获得加密锁硬件序列号
    <DllImport("ZJ500ABC.dll", EntryPoint:="RY3_GetHardID")>
    Public Shared Function RY3_GetHardID(ByVal handle As UInteger, ByVal pbuf() As Byte) As UInteger
    End Function
    ''' <summary>
    ''' pSize is ByRef, so the free size comes back in the caller's variable rather than in the
    ''' return value, which stays a status.
    ''' </summary>
    <DllImport("ZJ500ABC.dll", EntryPoint:="RY3_GetFreeSize")>
    Public Shared Function RY3_GetFreeSize(ByVal handle As UInteger, ByRef pSize As Integer) As UInteger
    End Function

    ''' <summary>
    ''' The argument order differs from RY3_Read: the length comes before the buffer. pOutbuf.Length
    ''' must be at least len_need. For example, len_need = 8 needs New Byte(7) {}.
    ''' </summary>
    <DllImport("ZJ500ABC.dll", EntryPoint:="RY3_GenRandom")>
    Public Shared Function RY3_GenRandom(ByVal handle As UInteger, ByVal len_need As Integer, ByVal pOutbuf() As Byte) As UInteger
    End Function

    ''' <summary>
    ''' FileID is a UShort, so file IDs are limited to 0 through 65535. A larger value would fail
    ''' the conversion before the call is made.
    ''' </summary>
    <DllImport("ZJ500ABC.dll", EntryPoint:="RY3_CreateFile")>
    Public Shared Function RY3_CreateFile(ByVal handle As UInteger, ByVal FileID As UShort, ByVal Size As Integer, ByVal Type As Integer) As UInteger
    End Function
    ''' <summary>
    ''' Uses the same FileID type as RY3_CreateFile. Size is the number of bytes taken from pbuf, so
    ''' it must not exceed pbuf.Length.
    ''' </summary>
    <DllImport("ZJ500ABC.dll", EntryPoint:="RY3_WriteFile")>
    Public Shared Function RY3_WriteFile(ByVal handle As UInteger, ByVal FileID As UShort, ByVal offset As Integer, ByVal pbuf() As Byte, ByVal Size As Integer) As UInteger
    End Function
    ''' <summary>
    ''' Unlike RY3_Write, which takes a String, this takes raw bytes. Data containing zero bytes or
    ''' non-ANSI values can only be passed this way.
    ''' </summary>
    <DllImport("ZJ500ABC.dll", EntryPoint:="RY3_VendorWrite")>
    Public Shared Function RY3_VendorWrite(ByVal handle As UInteger, ByVal offset As Integer, ByVal pInbuf() As Byte, ByVal len As Integer) As UInteger
    End Function
    ''' <summary>
    ''' pInBuf supplies InSize bytes. pOutBuf must be preallocated, and the native side reports
    ''' through the ByRef pOutSize how many bytes it placed there.
    ''' </summary>
    <DllImport("ZJ500ABC.dll", EntryPoint:="RY3_ExecuteFile")>
    Public Shared Function RY3_ExecuteFile(ByVal handle As UInteger, ByVal FileID As UShort, ByVal pInBuf() As Byte, ByVal InSize As Integer, ByVal pOutBuf() As Byte, ByRef pOutSize As Integer) As UInteger
    End Function
    ''' <summary>
    ''' Takes only the handle, so its effect covers the whole device rather than a single FileID.
    ''' </summary>
    <DllImport("ZJ500ABC.dll", EntryPoint:="RY3_EraseAllFile")>
    Public Shared Function RY3_EraseAllFile(ByVal handle As UInteger) As UInteger
    End Function

    ''' <summary>
    ''' Both backup arrays are outputs and must be allocated by the caller before the call.
    ''' </summary>
    <DllImport("ZJ500ABC.dll", EntryPoint:="RY3_GenRsaKey")>
    Public Shared Function RY3_GenRsaKey(ByVal handle As UInteger, ByVal kid As Integer, ByVal pPubBakup() As Byte, ByVal pPriBakup() As Byte) As UInteger
    End Function
    ''' <summary>
    ''' kid selects the key slot, and the two arrays are read as input.
    ''' </summary>
    <DllImport("ZJ500ABC.dll", EntryPoint:="RY3_SetRsaKey")>
    Public Shared Function RY3_SetRsaKey(ByVal handle As UInteger, ByVal kid As Integer, ByVal pPubKey() As Byte, ByVal pPriKey() As Byte) As UInteger
    End Function
    ''' <summary>
    ''' Only one buffer is passed, and there is no output length, so any result can only come back
    ''' inside pBuf itself.
    ''' </summary>
    <DllImport("ZJ500ABC.dll", EntryPoint:="RY3_PublicEncrypt")>
    Public Shared Function RY3_PublicEncrypt(ByVal handle As UInteger, ByVal kid As Integer, ByVal pBuf() As Byte, ByVal len As Integer) As UInteger
    End Function
    ''' <summary>
    ''' Works on a single buffer in the same way as RY3_PublicEncrypt.
    ''' </summary>
    <DllImport("ZJ500ABC.dll", EntryPoint:="RY3_PrivateDecrypt")>
    Public Shared Function RY3_PrivateDecrypt(ByVal handle As UInteger, ByVal kid As Integer, ByVal pBuf() As Byte, ByVal len As Integer) As UInteger
    End Function

    ''' <summary>
    ''' MD5 produces a 16-byte digest, so pMD5 needs at least 16 bytes, for example New Byte(15) {}.
    ''' </summary>
    <DllImport("ZJ500ABC.dll", EntryPoint:="RY3_MD5")>
    Public Shared Function RY3_MD5(ByVal handle As UInteger, ByVal pBuf() As Byte, ByVal len As Integer, ByVal pMD5() As Byte) As UInteger
    End Function
    ''' <summary>
    ''' SHA-1 produces a 20-byte digest, so pSHA1 needs at least 20 bytes, for example New Byte(19)
    ''' {}.
    ''' </summary>
    <DllImport("ZJ500ABC.dll", EntryPoint:="RY3_SHA1")>
    Public Shared Function RY3_SHA1(ByVal handle As UInteger, ByVal pBuf() As Byte, ByVal len As Integer, ByVal pSHA1() As Byte) As UInteger
    End Function
    <DllImport("ZJ500ABC.dll", EntryPoint:="RY3_Set3DESKey")>
    Public Shared Function RY3_Set3DESKey(ByVal handle As UInteger, ByVal kid As Integer, ByVal pKey() As Byte) As UInteger
    End Function
    ''' <summary>
    ''' Like the RSA calls, this passes one buffer and no output length, so any result has to come
    ''' back in pInBuf.
    ''' </summary>
    <DllImport("ZJ500ABC.dll", EntryPoint:="RY3_3DES")>
    Public Shared Function RY3_3DES(ByVal handle As UInteger, ByVal kid As Integer, ByVal flag As Integer, ByVal pInBuf() As Byte, ByVal len As Integer) As UInteger
    End Function

    ''' <summary>
    ''' Mixes an ANSI string serial with byte arrays. pOutData must be preallocated, and pOutLen
    ''' reports how many of its bytes were filled.
    ''' </summary>
    <DllImport("ZJ500ABC.dll", EntryPoint:="RY3_GenUpdatePacket")>
    Public Shared Function RY3_GenUpdatePacket(ByVal handle As UInteger, ByVal pLicSN As String, ByVal type As Integer, ByVal kid_offset As Integer, ByVal pbuf() As Byte, ByVal len As Integer, ByVal pUPubKey() As Byte, ByVal pOutData() As Byte, ByRef pOutLen As Integer) As UInteger
    End Function
    ''' <summary>
    ''' Consumes len bytes of pbuf, which is the kind of buffer RY3_GenUpdatePacket fills.
    ''' </summary>
    <DllImport("ZJ500ABC.dll", EntryPoint:="RY3_Update")>
    Public Shared Function RY3_Update(ByVal handle As UInteger, ByVal pbuf() As Byte, ByVal len As Integer) As UInteger
    End Function

    ''' <summary>
    ''' A Boolean is marshalled by default as a 4-byte Win32 BOOL, so True arrives as a nonzero
    ''' value.
    ''' </summary>
    <DllImport("ZJ500ABC.dll", EntryPoint:="RY3_Close")>
    Public Shared Function RY3_Close(ByVal hHandle As UInteger, ByVal bIsReset As Boolean) As UInteger
    End Function

    ''' <summary>
    ''' The UI suffix on the values below is required. Without it, &amp;HF0000001 is the Integer
    ''' -268435455, and assigning that to a UInteger constant would not compile.
    ''' </summary>
    Public Const RY_SUCCESS As UInteger = &H0
    Public Const RY_NOT_FOUND As UInteger = &HF0000001UI
    Public Const RY_INVALID_PARAMETER As UInteger = &HF0000002UI
    Public Const RY_COMM_ERROR As UInteger = &HF0000003UI
    Public Const RY_INSUFFICIENT_BUFFER As UInteger = &HF0000004UI
    Public Const RY_NO_LIST As UInteger = &HF0000005UI
    Public Const RY_DEVPIN_NOT_CHECK As UInteger = &HF0000006UI
    Public Const RY_USERPIN_NOT_CHECK As UInteger = &HF0000007UI
    Public Const RY_RSA_FILE_FORMAT_ERROR As UInteger = &HF0000008UI
    Public Const RY_DIR_NOT_FOUND As UInteger = &HF0000009UI
    Public Const RY_ACCESS_DENIED As UInteger = &HF000000AUI
    Public Const RY_ALREADY_INITIALIZED As UInteger = &HF000000BUI
    Public Const RY_INCORRECT_PIN As UInteger = &HF0000C00UI
    Public Const RY_DF_SIZE As UInteger = &HF000000DUI
    Public Const RY_FILE_EXIST As UInteger = &HF000000EUI
    Public Const RY_UNSUPPORTED As UInteger = &HF000000FUI
    Public Const RY_FILE_NOT_FOUND As UInteger = &HF0000010UI
    Public Const RY_ALREADY_OPENED As UInteger = &HF0000011UI
    Public Const RY_DIRECTORY_EXIST As UInteger = &HF0000012UI
    Public Const RY_CODE_RANGE As UInteger = &HF0000013UI
    Public Const RY_INVALID_POINTER As UInteger = &HF0000014UI
    Public Const RY_GENERAL_FILESYSTEM As UInteger = &HF0000015UI
    Public Const RY_OFFSET_BEYOND As UInteger = &HF0000016UI
    Public Const RY_FILE_TYPE_MISMATCH As UInteger = &HF0000017UI

    Public Const RY_PIN_BLOCKED As UInteger = &HF0000018UI
    Public Const RY_INVALID_HANDLE As UInteger = &HF0000019UI
    ''' <summary>
    ''' &amp;HFFFFFFFFUI equals UInteger.MaxValue, 4294967295.
    ''' </summary>
    Public Const RY_ERROR_UNKNOWN As UInteger = &HFFFFFFFFUI


    ''' <summary>
    ''' These codes lie in the range 0 to &amp;H11, while every RY_ code above except RY_SUCCESS is
    ''' at least &amp;HF0000001. Only the zero success value is shared between the two groups.
    ''' </summary>
    Public Const RY_C51_SUCCESS As UInteger = &H0
    Public Const RY_C51_UNKNOWN As UInteger = &H1
    Public Const RY_C51_INVALID_PARAMETER As UInteger = &H2
    Public Const RY_C51_INVALID_ADDRESS As UInteger = &H3
    Public Const RY_C51_INVALID_SIZE As UInteger = &H4
    Public Const RY_C51_FILE_NOT_FOUND As UInteger = &H5
    Public Const RY_C51_ACCESS_DENIED As UInteger = &H6
    Public Const RY_C51_FILE_SELECT As UInteger = &H7
    Public Const RY_C51_INVALID_HANDLE As UInteger = &H8
    Public Const RY_C51_FILE_OUT_OF_RANGE As UInteger = &H9
    Public Const RY_C51_FILE_TYPE_MISMATCH As UInteger = &HA
    Public Const RY_C51_FILE_SIZE_MISMATCH As UInteger = &HB
    Public Const RY_C51_NO_SPACE As UInteger = &HC
    Public Const RY_C51_FILE_EXIST As UInteger = &HD
    Public Const RY_C51_INVALID_KEY_FORMAT As UInteger = &HE
    Public Const RY_C51_KEY_LEN_MISMATCH As UInteger = &HF
    Public Const RY_C51_RSA_INVALID_KEY_FILE As UInteger = &H10
    Public Const RY_C51_RSA_ENC_DEC_FAILED As UInteger = &H11

#End Region

    Private components As System.ComponentModel.IContainer

#Region "窗体控件声明  "
#Region "系统功能导航"
    '【新版分类】
    '【库存盘点】
    '入库选项卡 商品信息list中间 添加合计

    Public 锁验证组() As String
    ''' <summary>
    ''' Declared WithEvents so that handlers with Handles clauses attach to the Tick events of these
    ''' timers.
    ''' </summary>
    Friend WithEvents Timer验证加密锁 As System.Windows.Forms.Timer
    Friend WithEvents Timer未检测到加密锁提示 As System.Windows.Forms.Timer

    ''' <summary>
    ''' Columns of the 盘点 grid, created and configured by the designer.
    ''' </summary>
    Friend WithEvents Column1盘点_自定义2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1盘点_自定义3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1盘点_自定义4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1盘点_自定义5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1盘点_自定义6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1商品ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1编号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1助记码 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1分类 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1规格 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1库存 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1报警数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1单位 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1单价 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1出库价 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1条码 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1备注 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自定义1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自定义2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自定义3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自定义4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自定义5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自定义6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 订单合并ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label双击修正盘点库存提示 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1盘点 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 输入盘点库存ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 查看盘点库存修正记录ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 即将过期商品ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1商品过期 As System.Windows.Forms.Timer
#End Region
#End Region

    ''' <summary>
    ''' Starts as False until code sets it.
    ''' </summary>
    Private 锁已找到 As Boolean

    ''' <summary>
    ''' The ANSI string fields here match the String parameters of RY3_Find, RY3_SetVendorID and
    ''' RY3_VerifyDevPin.
    ''' </summary>
    Private 锁厂商ID As String
    Private 锁种子码 As String
    Private 锁数量 As Integer
    Private 锁开发商密码 As String
    Private 锁读取文本 As String
    Private 锁写入文本 As String
    ''' <summary>
    ''' Has the same type as hHandle, so it can be passed ByRef straight to RY3_Open and then by
    ''' value to every other call.
    ''' </summary>
    Private 锁句柄 As UInt32
    ''' <summary>
    ''' Holds a UInteger status, so it can be compared directly with the RY_ and RY_C51_ constants.
    ''' </summary>
    Private 锁返回值 As UInt32
    ''' <summary>
    ''' These Int32 fields match the ByRef Integer outputs such as pRemainCount, pSize and pOutSize.
    ''' </summary>
    Private 锁剩余次数 As Int32
    Private 锁剩余空间 As Int32
    Private 锁输出长度 As Int32
    ''' <summary>
    ''' At class level, Dim means Private. Each array is Nothing until allocated, and passing one
    ''' unallocated to a native call sends a null pointer.
    ''' </summary>
    Dim 锁缓冲区1 As Byte()
    Dim 锁缓冲区2 As Byte()
    Dim 锁缓冲区3 As Byte()
    Dim 锁缓冲区4 As Byte()
    Dim 锁缓冲区5 As Byte()
    Dim 锁缓冲区6 As Byte()
    Dim 锁缓冲区7 As Byte()
    Dim 锁缓冲区8 As Byte()
    Dim 锁缓冲区9 As Byte()
    Dim 锁缓冲区10 As Byte()
    Dim 锁缓冲区11 As Byte()
    Dim 锁缓冲区12 As Byte()
    ''' <summary>
    ''' Class-level strings, which start as Nothing.
    ''' </summary>
    Dim 锁临时文本1 As String
    Dim 锁临时文本2 As String
    Dim 锁临时文本3 As String

    ''' <summary>
    ''' These fields start at their type defaults: Nothing for String, False for Boolean and 0 for
    ''' the integer types.
    ''' </summary>
    Private 文本1 As String
    Private 文本2 As String
    Private 文本3 As String
    Private 文本4 As String
    Private 标志1 As Boolean
    Private 标志2 As Boolean
    Private 文本5 As String
    Private 数值1 As Integer
    Private 文本6 As String
    Private 标志3 As Boolean
    Private 标志4 As Boolean
    Private 标志5 As Boolean
    Private 标志6 As Boolean
    Private 文本7 As String
    Private 数值2 As Int32
    Private 数值3 As Int32
    Private 标志7 As Boolean
    Private 文本8 As String
    Private 文本9 As String
    Private 标志8 As Boolean
    Private 标志9 As Boolean
    Private 数值4 As Int32
    Private 数值5 As Int32
    Private 文本10 As String
    Private 标志10 As Boolean
    Private 标志11 As Boolean
    Private 标志12 As Boolean
    Private 文本11 As String
    Private 文本12 As String
    Private 文本13 As String
    Private 文本14 As String
    Private 标志13 As Boolean
    Private 标志14 As Boolean
    Private 数值6 As Integer

#Region "--消息常量--"
    ''' <summary>
    ''' wParam and lParam are declared as 32-bit Integer, so only values that fit in 32 bits can be
    ''' sent through this declaration.
    ''' </summary>
    <DllImport("User32.dll", EntryPoint:="SendMessage")>
    Private Shared Function SendMessage(ByVal hWnd As System.IntPtr, ByVal msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    End Function
#End Region
End Class
