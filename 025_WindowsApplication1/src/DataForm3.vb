Public Class DataForm3

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        BindingContext(objDataSet1, "detail").CancelCurrentEdit()
        objDataSet1_PositionChanged()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' With no rows Position is -1, so RemoveAt must not run.
        If BindingContext(objDataSet1, "detail").Count > 0 Then
            BindingContext(objDataSet1, "detail").RemoveAt(BindingContext(objDataSet1, "detail").Position)
            objDataSet1_PositionChanged()
        End If
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            ' Commit typed values before adding a row; on failure the message shows and the label
            ' still refreshes.
            BindingContext(objDataSet1, "detail").EndCurrentEdit()
            BindingContext(objDataSet1, "detail").AddNew()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        objDataSet1_PositionChanged()
    End Sub

    Private Sub btnNavFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavFirst.Click
        BindingContext(objDataSet1, "detail").Position = 0
        objDataSet1_PositionChanged()
    End Sub

    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click
        BindingContext(objDataSet1, "detail").Position = objDataSet1.Tables("detail").Rows.Count - 1
        objDataSet1_PositionChanged()
    End Sub

    Private Sub btnNavPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavPrev.Click
        ' The currency manager clamps Position to the row range, so stepping past either end stays
        ' put.
        BindingContext(objDataSet1, "detail").Position -= 1
        objDataSet1_PositionChanged()
    End Sub

    Private Sub btnNavNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavNext.Click
        BindingContext(objDataSet1, "detail").Position += 1
        objDataSet1_PositionChanged()
    End Sub

    ''' <summary>
    ''' Not wired to any event, so each handler calls it itself. Position is zero-based: the second
    ''' of five rows shows "2 的 5", and no rows shows "0 的 0".
    ''' </summary>
    Private Sub objDataSet1_PositionChanged()
        lblNavLocation.Text = (BindingContext(objDataSet1, "detail").Position + 1).ToString & " 的 " & BindingContext(objDataSet1, "detail").Count.ToString
        ' Mono's CurrencyManager begins no edit when the row changes, so the shown row's edit is begun
        ' here, for 取消 (CancelCurrentEdit) to undo.
        If BindingContext(objDataSet1, "detail").Count > 0 Then CType(BindingContext(objDataSet1, "detail").Current, System.ComponentModel.IEditableObject).BeginEdit()
        ' Mono's bindings leave their boxes as they were when the list empties, so they are emptied here.
        If BindingContext(objDataSet1, "detail").Count = 0 Then
            For Each b As Binding In BindingContext(objDataSet1, "detail").Bindings
                b.Control.Text = ""
            Next
        End If
    End Sub

End Class
