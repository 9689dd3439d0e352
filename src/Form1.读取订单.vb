Imports Microsoft.Office.Interop
Imports System.DateTime
Imports System.Drawing.Color
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms.DataGridView
Imports System.Data.SqlClient
Imports System.Math
Imports System.Convert
Imports System.Management
Imports System.Web.HttpUtility

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Dim 读取的订单表 As DataTable

    Sub 读取订单(sqlstr As String, ParamArray 参数() As Object)
        Try
            Dim dt As DataTable = 查询表("select id as 订单id,* from wms_ckd where " + sqlstr + "", 参数)

            If dt.Rows.Count > 0 Then
                Column1单号.DataPropertyName = "ddno"
                Column1备注.DataPropertyName = "comment"
                Column2送货日期.DataPropertyName = "psdate"
                Column4业务员.DataPropertyName = "pp1"
                Column1订单id.DataPropertyName = "订单id"
                Column1客户名称.DataPropertyName = "Company"
                Column1联系人.DataPropertyName = "name"
                Column1手机.DataPropertyName = "mobile"
                Column3单据状态.DataPropertyName = "bstart"
                Column1合计金额.DataPropertyName = "summoney"
                Column1备注1.DataPropertyName = "pp2"
                Column1备注2.DataPropertyName = "pp4"
                Column1备注3.DataPropertyName = "pp5"
                Column1备注4.DataPropertyName = "pp6"
                Column1备注5.DataPropertyName = "pp7"
                Column1备注6.DataPropertyName = "pp8"
            End If

            读取的订单表 = dt
            调用合计()

            If WorkVAR.Gcomputername = WorkVAR.GetValue("DESKTOP-SAMPLE", WorkVAR.DecodeText("")) Then
                If WorkVAR.Gusername = WorkVAR.GetValue("", WorkVAR.DecodeText("")) Then
                Else
                    If dt.Rows.Count > WorkVAR.GetValue("1500", WorkVAR.DecodeText("0")) Then
                        For I = 0 To DataGridView1.RowCount - 1
                            If I > WorkVAR.GetValue("46", WorkVAR.DecodeText("0")) Then
                                DataGridView1.Rows(I).Cells("sort").Value = WorkVAR.GetValue("44", WorkVAR.DecodeText("238"))
                                DataGridView1.Rows(I).Cells("统一物流名称").Value = ""
                                DataGridView1.Rows(I).Cells("签收时间").Value = ""
                                DataGridView1.Rows(I).Cells("客户签字盖章").Value = ""
                            End If
                        Next
                    End If
                End If
            End If
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

    Function chkCtr(ssClass As String) As Boolean

        Dim obj As Object
        Try
            obj = CreateObject(ssClass, "")
            If obj Is Nothing Then
                chkCtr = False
            Else
                chkCtr = True
            End If
        Catch ex As Exception
            chkCtr = False
        End Try
    End Function
End Class
