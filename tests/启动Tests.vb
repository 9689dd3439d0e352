<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class 启动Tests

    <Fact>
    Public Sub 主窗口启动时注册检查拒绝_窗口关闭()
        Dim 主窗口 As Form1 = Nothing
        界面.运行(Sub()
                    主窗口 = New Form1
                    主窗口.Show()
                End Sub)
        Assert.Equal(1, 界面.消息.Count)
        Assert.True(主窗口.IsDisposed)
        Assert.False(IsRegistered)
    End Sub

End Class
