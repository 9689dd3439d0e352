Imports System.IO

''' <summary>各处共用的规则：金额与数的中文写法、拼音编码、配置文件、取中间文本、程序文件的加密。</summary>
Public Class 规则Tests

    <Fact>
    Public Sub 金额大写与数的中文_零的位置()
        Assert.Equal("壹仟零壹元零伍分", 金额转大写(1001.05))
        Assert.Equal("壹拾万元整", 金额转大写(100000))
        Assert.Equal("贰元叁角整", 金额转大写(2.3))
        Assert.Equal("壹万零壹拾元整", 金额转大写(10010))
        Assert.Equal("一百零五点五", 数值转中文(105.5))
        Assert.Equal("零", 数值转中文(0))
        Assert.Equal("陆", 取金额数位("3456.78", "元"))
        Assert.Equal("", 取金额数位("3456.78", "万"))
    End Sub

    <Fact>
    Public Sub 拼音编码取汉字首字母_字母数字照写()
        Assert.Equal("ZJFHD2A", 获取拼音编码("振剑发货单2a"))
    End Sub

    <Fact>
    Public Sub 配置文件_改写已有键_加上新节_读不到给默认值()
        Dim 文件 As String = Path.Combine(Path.GetTempPath(), "规则测试.ini")
        File.Delete(文件)
        WriteIniValue("甲", "键", "一", 文件)
        WriteIniValue("乙", "键", "二", 文件)
        WriteIniValue("甲", "键", "三", 文件)
        WriteIniValue("甲", "另", True, 文件)
        Assert.Equal("三", ReadIniValue("甲", "键", "", 文件))
        Assert.Equal("二", ReadIniValue("乙", "键", "", 文件))
        Assert.Equal("True", ReadIniValue("甲", "另", "", 文件))
        Assert.Equal("默认", ReadIniValue("丙", "键", "默认", 文件))
        Assert.Equal(5, File.ReadAllLines(文件).Length)
    End Sub

    <Fact>
    Public Sub 取中间文本与加密解密()
        Assert.Equal("中", GetBetween("<a>", "</a>", "前<a>中</a>后"))
        Assert.Equal("", GetBetween("<a>", "</a>", "没有结束<a>中"))
        Dim 密文 As String = EncryptText("模板内容", GetKey("钥"))
        Assert.Equal("模板内容", DecryptText(密文, GetKey("钥")))
        Assert.Equal("", DecryptText(密文, GetKey("别的钥")))
        Assert.Equal("", DecryptText("不是密文", GetKey("钥")))
    End Sub

End Class
