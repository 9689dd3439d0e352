Public Class 数据访问Tests

    <Fact>
    Public Sub 插入返回新行id_top查询改成limit()
        Dim 第一 As Integer = 插入返回id("INSERT INTO 订单(编号,总额) VALUES('T-1','10')")
        Dim 第二 As Integer = 插入返回id("INSERT INTO 订单(编号,总额) VALUES('T-2','20')")
        Assert.Equal(第一 + 1, 第二)
        Dim 表 As DataTable = 查询表("select top 1 * from 订单 where id>=" & 第一 & " order by id desc")
        Assert.Equal(1, 表.Rows.Count)
        Assert.Equal("T-2", 表.Rows(0)("编号"))
        Assert.Equal(2, SQL执行("delete from 订单 where id>=" & 第一))
    End Sub

End Class
