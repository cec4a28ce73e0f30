' Collects three contact records through input dialogs when the form loads, then prints them as a
' text table to the debug output. Load fills the whole list array before its second loop reads it
' back.
Partial Public Class Form1

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' This is an upper bound, not a count: list runs from index 0 through 2, so it holds three
    ''' records.
    ''' </summary>
    Private Const MAX_MEM As Integer = 2
    Private Structure mail
        Dim num As Int16
        Dim name As String
        Dim title As String
        Dim addr As String
        Dim zip As Integer
        Dim tel As String
    End Structure
    Dim list(MAX_MEM) As mail

    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(New Form1)
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Int16
        For i = 0 To MAX_MEM
            ' Each InputBox result is a string converted implicitly to Int16 here and to Integer
            ' for zip, so non-numeric text raises a conversion error during Load.
            list(i).num = InputBox("请输入编号")
            list(i).name = InputBox("请输入姓名")
            list(i).title = InputBox("请输入职称")
            list(i).addr = InputBox("请输入地址")
            list(i).zip = InputBox("请输入邮编")
            list(i).tel = InputBox("请输入电话号码")
        Next
        Debug.WriteLine("")
        Debug.Write("===============================================")
        Debug.WriteLine("===============")
        Debug.Write("编号      姓名      职称      地址")
        Debug.WriteLine("      邮政编码      电话号码")
        Dim space As String = "    "
        ' Every record gets its own separator line above it, and columns are joined with fixed
        ' gaps, so they stay aligned only when field widths match.
        For i = 0 To MAX_MEM
            Debug.Write("===============================================")
            Debug.WriteLine("===============")
            Debug.Write(" " & CStr(list(i).num) & space & list(i).name)
            Debug.Write(space & list(i).title & space & list(i).addr)
            Debug.WriteLine("    " & CStr(list(i).zip) & space & "    " & list(i).tel)
        Next
        Debug.Write("===============================================")
        Debug.WriteLine("===============")
    End Sub


End Class
