Imports System.Reflection
Imports System.Threading

''' <summary>
''' 测试辅助：在一个界面线程上运行界面代码，并替用户回答其间弹出的消息框和对话框。
''' </summary>
Public Module 界面

    ''' <summary>测试中弹出过的消息框的文字。</summary>
    Public ReadOnly 消息 As New List(Of String)
    ''' <summary>测试中以模态方式打开过的其他窗体的类名；它们都以 Cancel 关闭。</summary>
    Public ReadOnly 对话框 As New List(Of String)
    ''' <summary>不为空时，下一个打开或保存文件的对话框选这个文件。</summary>
    Public 选择文件 As String
    ''' <summary>不为空时，每个模态窗体先交给它；它给 True 就表示已经处理（例如填好并以 OK 关闭），不再以 Cancel 关闭。运行完清空。</summary>
    Public 对话框处理 As Func(Of Form, Boolean)

    Private ReadOnly 任务 As New System.Collections.Concurrent.BlockingCollection(Of Action)
    Private 界面线程 As Thread

    ''' <summary>
    ''' 在唯一的界面线程上运行 动作（窗体只在建它的线程上收消息）；其间每个消息框都以 答复 关闭。
    ''' 动作里的异常在测试线程上重新抛出。
    ''' </summary>
    Public Sub 运行(ByVal 动作 As Action, Optional ByVal 答复 As DialogResult = DialogResult.OK)
        If 界面线程 Is Nothing Then
            界面线程 = New Thread(Sub()
                                 For Each 一件 As Action In 任务.GetConsumingEnumerable()
                                     一件()
                                 Next
                             End Sub) With {.IsBackground = True}
            界面线程.SetApartmentState(ApartmentState.STA)
            界面线程.Start()
        End If
        Dim 错误 As Exception = Nothing
        消息.Clear()
        对话框.Clear()
        Using 完成 As New ManualResetEventSlim
            任务.Add(Sub()
                       Dim 定时器 As New System.Windows.Forms.Timer With {.Interval = 100}
                       AddHandler 定时器.Tick, Sub() 回答消息框(答复)
                       定时器.Start()
                       Try
                           动作()
                           Application.DoEvents()
                       Catch ex As Exception
                           错误 = ex
                       Finally
                           定时器.Dispose()
                           完成.Set()
                       End Try
                   End Sub)
            完成.Wait()
        End Using
        对话框处理 = Nothing
        If 错误 IsNot Nothing Then Throw New TargetInvocationException(错误)
    End Sub

    ''' <summary>容器中（含各层子控件）第一个 T 类型的控件。</summary>
    Public Function 找控件(Of T As Control)(ByVal 容器 As Control) As T
        For Each 子 As Control In 容器.Controls
            If TypeOf 子 Is T Then Return CType(子, T)
            Dim 更深 As T = 找控件(Of T)(子)
            If 更深 IsNot Nothing Then Return 更深
        Next
        Return Nothing
    End Function

    ''' <summary>调用 对象 的非公开方法（如控件的 OnClick 或窗体的事件处理），就像事件发生了一样。</summary>
    Public Sub 引发(ByVal 对象 As Object, ByVal 方法 As String, ParamArray ByVal 参数() As Object)
        Dim 类型 As Type = 对象.GetType()
        Do Until 类型.GetMethod(方法, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.DeclaredOnly) IsNot Nothing
            类型 = 类型.BaseType
        Loop
        类型.GetMethod(方法, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.DeclaredOnly).Invoke(对象, 参数)
    End Sub

    ''' <summary>在界面线程上处理消息，直到 条件 成立（最多十秒），给后台线程回到界面的机会。</summary>
    Public Sub 等待(ByVal 条件 As Func(Of Boolean))
        Dim 截止 As Date = Now.AddSeconds(10)
        Do Until 条件() OrElse Now > 截止
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
    End Sub

    Private ReadOnly 已交给处理 As New HashSet(Of Form)

    Private Sub 回答消息框(ByVal 答复 As DialogResult)
        For Each 窗体 As Form In Application.OpenForms.Cast(Of Form).ToList()
            If 已交给处理.Contains(窗体) AndAlso 窗体.Modal Then Continue For
            Dim 文字 As FieldInfo = 窗体.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            Dim 所属 As FieldInfo = 窗体.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance)
            If 文字 IsNot Nothing AndAlso 窗体.Visible Then
                消息.Add(CStr(文字.GetValue(窗体)))
                窗体.DialogResult = 答复
            ElseIf 窗体.Modal AndAlso 选择文件 <> "" AndAlso 所属 IsNot Nothing AndAlso TypeOf 所属.GetValue(窗体) Is FileDialog Then
                Dim 类型 As Type = GetType(FileDialog)
                CType(类型.GetField("fileNameComboBox", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(所属.GetValue(窗体)), ComboBox).Text = 选择文件
                选择文件 = ""
                类型.GetMethod("OnClickOpenSaveButton", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(所属.GetValue(窗体), {Nothing, EventArgs.Empty})
            ElseIf 窗体.Modal Then
                对话框.Add(窗体.GetType().Name)
                已交给处理.Add(窗体)
                ' 在定时器之外处理，这样处理中再弹出的消息框也能由下一次定时器回答。
                Dim 处理 As Func(Of Form, Boolean) = 对话框处理
                Dim 这个 As Form = 窗体
                窗体.BeginInvoke(New MethodInvoker(Sub()
                                                     If 处理 Is Nothing OrElse Not 处理(这个) Then 这个.DialogResult = DialogResult.Cancel
                                                 End Sub))
            End If
        Next
    End Sub

End Module
