Public Class Form1

    <STAThread()> Public Shared Sub Main()
        Application.Run(New Form1())
    End Sub

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()
    End Sub

    Public Structure stu
        Dim stname As String            '姓名
        Dim num As Integer              '学号
        Dim age As Integer              '年龄
        Dim addr As String              '住址
    End Structure   '定义学生信息类型
    Dim a() As stu                      '定义学生信息数组
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim i As Short
        Dim num As Short
        ' The reply is converted to Short. An empty or non-numeric reply throws, and zero leaves
        ' an empty file.
        num = InputBox("请输入学生人数：")
        ' Output mode replaces any existing file.
        FileOpen(1, "d:\temp\stu_list.txt", OpenMode.Output)    '以输出方式打开文件
        ' Indices run 0 to num, but the loop fills only 1 to num, so element 0 is never used.
        ReDim a(num)
        Try
            For i = 1 To num
                a(i).stname = InputBox("请输入姓名：")
                a(i).num = InputBox("请输入学号：")
                a(i).age = InputBox("请输入年龄：")
                a(i).addr = InputBox("请输入住址：")
                WriteLine(1, a(i).stname, a(i).num, a(i).age, a(i).addr)    '写入磁盘文件和回车换行符
            Next
        Finally
            ' A cancelled or non-numeric number or age throws; the file is closed all the same, so
            ' the next click can open it.
            '写结束后必须关闭文件，以确保缓冲区中所有数据写入文件。
            FileClose(1)            '关闭文件 
        End Try
        End
    End Sub
End Class
