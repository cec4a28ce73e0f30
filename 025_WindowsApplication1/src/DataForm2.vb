Public Class DataForm2

    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

    '取消(rollback) 不保存，返回上次保存的状态
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        '取消所有编辑
        BindingContext.Item(objDataSet1, "detail").CancelCurrentEdit() '只可以用于撤及onCurrent的状态,编辑

        ' objDataSet1_PositionChanged has no Handles clause, so it runs only when called; each
        ' handler calls it after moving or editing, or the counter goes stale.
        objDataSet1_PositionChanged() '我手动添加的
    End Sub

    '删除
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' With no rows Position is -1, so RemoveAt is skipped rather than given an invalid index.
        If BindingContext.Item(objDataSet1, "detail").Count > 0 Then
            BindingContext.Item(objDataSet1, "detail").RemoveAt(BindingContext.Item(objDataSet1, "detail").Position()) '删除行

            objDataSet1_PositionChanged() '我手动添加的
        End If
    End Sub

    '添加
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            ' Commits the pending text box edits into the current row before AddNew moves to a
            ' fresh row; a failing edit is reported and no row is added.
            BindingContext.Item(objDataSet1, "detail").EndCurrentEdit() '可保存编辑, 只可以用于增加状态，编辑
            BindingContext.Item(objDataSet1, "detail").AddNew()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        objDataSet1_PositionChanged() '我手动添加的
    End Sub
    
    '更新
    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Try
            UpdateDataSet()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        objDataSet1_PositionChanged() '我手动添加的
    End Sub

    '加载
    Private Sub btnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad.Click
        Try
            LoadDataSet()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        objDataSet1_PositionChanged() '我手动添加的
    End Sub

    '导航
    '第一
    Private Sub btnNavFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavFirst.Click
        ' The CurrencyManager clamps Position to 0..Count-1, so moving past either end stays put.
        BindingContext.Item(objDataSet1, "detail").Position = 0


        objDataSet1_PositionChanged() '我手动添加的
    End Sub

    '最后
    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click
        BindingContext.Item(objDataSet1, "detail").Position = objDataSet1.Tables("detail").Rows.Count - 1

        objDataSet1_PositionChanged() '我手动添加的
    End Sub

    '向前
    Private Sub btnNavPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavPrev.Click
        BindingContext.Item(objDataSet1, "detail").Position -= 1

        objDataSet1_PositionChanged() '我手动添加的
    End Sub

    '向后
    Private Sub btnNavNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavNext.Click
        BindingContext.Item(objDataSet1, "detail").Position += 1

        objDataSet1_PositionChanged() '我手动添加的
    End Sub

    '显示当前位置
    Private Sub objDataSet1_PositionChanged()
        ' Position is zero-based; Position 2 of 5 rows shows "3 的 5", and an empty list (Position
        ' -1) shows "0 的 0".
        lblNavLocation.Text = (BindingContext.Item(objDataSet1, "detail").Position + 1).ToString & " 的 " & BindingContext.Item(objDataSet1, "detail").Count.ToString
        ' Mono's CurrencyManager begins no edit when the row changes, so the shown row's edit is begun
        ' here, for 取消 (CancelCurrentEdit) to undo.
        If BindingContext.Item(objDataSet1, "detail").Count > 0 Then CType(BindingContext.Item(objDataSet1, "detail").Current, System.ComponentModel.IEditableObject).BeginEdit()
        ' Mono's bindings leave their boxes as they were when the list empties, so they are emptied here.
        If BindingContext.Item(objDataSet1, "detail").Count = 0 Then
            For Each b As Binding In BindingContext.Item(objDataSet1, "detail").Bindings
                b.Control.Text = ""
            Next
        End If

    End Sub

    '全部取消
    Private Sub btnCancelAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelAll.Click
        ' Restores every table to its last AcceptChanges state: added rows vanish and deleted rows
        ' return. A row just added stays outside the table until its edit ends, so the current edit
        ' is cancelled as well, which also shows the restored row in the boxes.
        objDataSet1.RejectChanges()
        BindingContext.Item(objDataSet1, "detail").CancelCurrentEdit()
        objDataSet1_PositionChanged()
    End Sub

    Public Sub UpdateDataSet()
        Dim objDataSetChanges As WindowsApplication1.DataSet1 = New WindowsApplication1.DataSet1
        Dim objDataSetUpdated As System.Data.DataSet = New WindowsApplication1.DataSet1
        ' The bound row's edit must be ended first or GetChanges misses it.
        BindingContext.Item(objDataSet1, "detail").EndCurrentEdit()
        objDataSetChanges = CType(objDataSet1.GetChanges, WindowsApplication1.DataSet1)
        If Not objDataSetChanges Is Nothing Then
            Try
                objDataSetUpdated = objDataSet1.Clone()
            Catch eUpdate As System.Exception
                Throw eUpdate
            End Try
            Try
                objDataSet1.Merge(objDataSetUpdated)
            Catch eUpdateMerge As System.Exception
                Throw eUpdateMerge
            End Try
            ' Clears the row states, so later cancels return to this point.
            objDataSet1.AcceptChanges()
        End If
    End Sub

    Public Sub LoadDataSet()
        Dim objDataSetTemp As WindowsApplication1.DataSet1 = New WindowsApplication1.DataSet1
        Try
            objDataSetTemp = CType(objDataSet1.Clone(), WindowsApplication1.DataSet1)
        Catch eFillDataSet As System.Exception
            Throw eFillDataSet
        End Try
        Try
            objDataSet1.Clear()
            objDataSet1.Merge(objDataSetTemp)
        Catch eLoadMerge As System.Exception
            Throw eLoadMerge
        End Try
    End Sub

End Class
