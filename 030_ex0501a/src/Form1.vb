''' <summary>
''' Runs this form as the application window and, on load, writes each element of a mixed-type
''' Object array to the debug output.
''' </summary>
Public Class Form1
    Inherits System.Windows.Forms.Form

    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(New Form1)
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "窗体加载时产生数值"
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Debug.WriteLine("")
        '' ''定义了六个字段,可以存储任意数据类型
        '' ''无论存什么，读取出来都是对象型

        Static defau() As Object = {"中南大学", 100, 123.45, "changsha", Now(), 2735}
        Dim i As Int16

        ' Bound 5 matches the six items.
        For i = 0 To 5
            Debug.WriteLine("defau(" & i & ")=" & defau(i))
        Next

    End Sub
#End Region

End Class
