Imports DataBaseClassLibrary
Public Class UserControl_WordManage

    Private Sub UserControl_WordManage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            showWords()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''把词库中的全部单词显示到列表中
    Private Sub showWords()
        ' Re-reads the whole table on every call, so after an add or a delete the grid matches the
        ' database. id is the sixth column, which is why Button_delete_Click reads Cells(5).
        DataGridView1.DataSource = Oledbhelper.ExeAll("SELECT english,chinese,bigclass,midclass,smallclass,id FROM WordPool ORDER BY id")
    End Sub

    ''添加单词，新词不是生词（level 为 '0'）
    Private Sub Button_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_add.Click
        Try
            ' Or evaluates both sides. A word or meaning that is blank after trimming stops the
            ' add, while a blank category, course or unit is stored as empty text.
            If TextBox_english.Text.Trim() = "" Or TextBox_chinese.Text.Trim() = "" Then
                MsgBox("单词和释义不能为空")
                Exit Sub
            End If
            Oledbhelper.ExeCUD("insert into WordPool (english,chinese,bigclass,midclass,smallclass,[level]) values (?,?,?,?,?,'0')", TextBox_english.Text.Trim(), TextBox_chinese.Text.Trim(), TextBox_bigclass.Text.Trim(), TextBox_midclass.Text.Trim(), TextBox_smallclass.Text.Trim())
            ' Only the word and meaning are cleared; the category, course and unit stay filled for
            ' the next word.
            TextBox_english.Text = ""
            TextBox_chinese.Text = ""
            showWords()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''删除选中的单词
    Private Sub Button_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_delete.Click
        Try
            ' Only the first selected row is deleted, even when several are selected.
            If DataGridView1.SelectedRows.Count = 0 Then Exit Sub
            ' Cells(5) 是隐藏的 id 列。
            Oledbhelper.ExeCUD("delete from WordPool where id=?", DataGridView1.SelectedRows(0).Cells(5).Value)
            showWords()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
