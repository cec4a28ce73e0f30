''' <summary>
''' Builds a letter array and a number array on load, stores both in an Object array, and writes
''' each one's elements to the debug output by reading back through that Object array.
''' </summary>
Public Class Form1

    Public Sub New()
        MyBase.New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Entry point: runs the message loop with a new Form1 on a single-threaded apartment thread,
    ''' as Windows Forms requires.
    ''' </summary>
    <STAThread()> Shared Sub Main()
        System.Windows.Forms.Application.Run(New Form1)
    End Sub

    '*******************************************************************
    '機能：フォームロードイベントプロシージャ
    '引数：sender：イベントソース
    '　　：e     ：イベントデータ
    '戻値：なし
    '*******************************************************************
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '3つのスタティック変数を定義-------------------
        Static s1(4) As String      'string型配列
        Static s2(4) As Short       'Int16型配列
        Static s3(1) As Object      'Object型配列
        '-----------------------------------------------

        Dim i As Short
        '１つめの変数に初期値を設定-------------------
        For i = 0 To 4
            ' Offsets from the code of "A" give letters A through E; for example, i = 2 gives 65 +
            ' 2 = 67, which is "C".
            s1(i) = Chr(i + Asc("A"))
        Next
        '２つめの変数に初期値を設定-------------------
        For i = 0 To 4
            ' Stores 10 through 14.
            s2(i) = i + 10
        Next
        '３つめの変数に初期値を設定-------------------
        s3(0) = s1
        ' Arrays are reference types, so s3 holds the arrays themselves and s3(0)(i) reads s1
        ' directly.
        s3(1) = s2
        '---------------------------------------------

        Debug.WriteLine("")
        '１つめの変数を表示----------------------------
        For i = 0 To 4
            ' s3(0) is typed Object, so this indexing is resolved late bound at run time.
            Debug.Write(s3(0)(i) & "  ")
        Next
        '---------------------------------------------
        Debug.WriteLine("")
        Debug.WriteLine("")

        '２つめの変数を表示----------------------------
        For i = 0 To 4
            Debug.Write(s3(1)(i) & " ")
        Next
        '----------------------------------------------
    End Sub

End Class
