''' <summary>
''' On load, fills a keyed Collection with ten strings and shows two, looked up by position and by
''' key.
''' </summary>
Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'キー付きでコレクション作成
        Dim col As New Collection()
        Dim i As Int16

        For i = 1 To 10
            ' Collection is 1-based, so col(3) shows name3; key#8 gives name8.
            col.Add("name" & i, "key#" & i)
        Next

        'インデックス（キー）でアクセス
        MsgBox(col(3))
        MsgBox(col("key#8"))

    End Sub
End Class
