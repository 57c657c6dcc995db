' Two helpers for Form1. chkCtr reports whether a COM class can be created from a ProgID string by
' trying CreateObject. DGV金额格式 sets the display format and the null-value text for numeric columns
' across several DataGridViews. Each column gets either the FM金额我修改/FM金额空 pair or the
' FM数量我修改/FM数量空 pair.
#Region "Imports"

Imports System.Data.OleDb
Imports System.Drawing.Printing

#End Region

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when CreateObject yields a non-Nothing object. An unregistered or failing
    ''' class raises an exception, which the empty Catch swallows, and the method then returns
    ''' False.
    ''' </summary>
    Public Function chkCtr(ByVal ssClass As String) As Boolean
        Try
            ' The created object is only tested, never kept or released by this method.
            Dim nn As Object = CreateObject(ssClass)
            If nn Is Nothing Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
        End Try
        ' Reached only after an exception in CreateObject was swallowed.
        Return False
    End Function
    Public Sub DGV金额格式()
        ' All assignments share one Try, so the first exception skips every column after it and is
        ' silently dropped. Columns set before the failure keep their new style.
        Try
            ' Format applies to the cell's value, while NullValue is what the cell shows when the
            ' value is Nothing or DBNull.
            Column1入库_总额.DefaultCellStyle.Format = FM金额我修改
            Column1入库_总额.DefaultCellStyle.NullValue = FM金额空
            Column1入库_数量.DefaultCellStyle.Format = FM数量我修改
            Column1入库_数量.DefaultCellStyle.NullValue = FM数量空

            DataGridViewTextBoxColumn1入库合计_总额.DefaultCellStyle.Format = FM金额我修改
            DataGridViewTextBoxColumn1入库合计_总额.DefaultCellStyle.NullValue = FM金额空


            Column1入库商品方式_价格.DefaultCellStyle.Format = FM金额我修改
            Column1入库商品方式_价格.DefaultCellStyle.NullValue = FM金额空
            Column1入库商品方式_数量.DefaultCellStyle.Format = FM数量我修改
            Column1入库商品方式_数量.DefaultCellStyle.NullValue = FM数量空
            Column1入库商品方式_总额.DefaultCellStyle.Format = FM金额我修改
            Column1入库商品方式_总额.DefaultCellStyle.NullValue = FM金额空

            DataGridViewTextBoxColumn1入库商品方式价格.DefaultCellStyle.Format = FM金额我修改
            DataGridViewTextBoxColumn1入库商品方式价格.DefaultCellStyle.NullValue = FM金额空
            DataGridViewTextBoxColumn1入库合计_数量.DefaultCellStyle.Format = FM数量我修改
            DataGridViewTextBoxColumn1入库合计_数量.DefaultCellStyle.NullValue = FM数量空
            DataGridViewTextBoxColumn1入库商品方式金额.DefaultCellStyle.Format = FM金额我修改
            DataGridViewTextBoxColumn1入库商品方式金额.DefaultCellStyle.NullValue = FM金额空

            Column1盘点_单价.DefaultCellStyle.Format = FM金额我修改
            Column1盘点_单价.DefaultCellStyle.NullValue = FM金额空
            Column1盘点_库存.DefaultCellStyle.Format = FM数量我修改
            Column1盘点_库存.DefaultCellStyle.NullValue = FM数量空
            Column1盘点_出库价.DefaultCellStyle.Format = FM金额我修改
            Column1盘点_出库价.DefaultCellStyle.NullValue = FM金额空
            Column1盘点_库存小计.DefaultCellStyle.Format = FM金额我修改
            Column1盘点_库存小计.DefaultCellStyle.NullValue = FM金额空

            DataGridViewTextBoxColumn43盘点单价合计.DefaultCellStyle.Format = FM金额我修改
            DataGridViewTextBoxColumn43盘点单价合计.DefaultCellStyle.NullValue = FM金额空
            DataGridViewTextBoxColumn44盘点合计出库价.DefaultCellStyle.Format = FM金额我修改
            DataGridViewTextBoxColumn44盘点合计出库价.DefaultCellStyle.NullValue = FM金额空
            DataGridViewTextBoxColumn44盘点小计.DefaultCellStyle.Format = FM金额我修改
            DataGridViewTextBoxColumn44盘点小计.DefaultCellStyle.NullValue = FM金额空


            Column1单价.DefaultCellStyle.Format = FM金额我修改
            Column1单价.DefaultCellStyle.NullValue = FM金额空
            Column1出库价.DefaultCellStyle.Format = FM金额我修改
            Column1出库价.DefaultCellStyle.NullValue = FM金额空

            ' Any new numeric column needs its own Format and NullValue lines here, or it keeps
            ' the grid's default style.
            DataGridViewTextBoxColumn34库存报警金额.DefaultCellStyle.Format = FM金额我修改
            DataGridViewTextBoxColumn34库存报警金额.DefaultCellStyle.NullValue = FM金额空
            DataGridViewTextBoxColumn35库存报警出库价.DefaultCellStyle.Format = FM金额我修改
            DataGridViewTextBoxColumn35库存报警出库价.DefaultCellStyle.NullValue = FM金额空
        Catch ex As Exception

        End Try
    End Sub
End Class
