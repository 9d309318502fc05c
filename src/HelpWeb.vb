''' <summary>
''' On load, fills Label1 with one fixed help text. It has one paragraph for each part of the
''' program (learning, new words, tests, word management and speech), separated by blank lines.
''' </summary>
Public Class HelpWeb

    Private Sub HelpWeb_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = "系统学习：依次选择类别、课程和单元，列表中即为要学的单词。选中或点击一行即显示并朗读该词；" & _
            "可朗读上一个、当前、下一个，也可按设定的次数、间隔和方式（英文、中英文、中文）自动朗读，右键或「标为生词」按钮把单词加入生词本。" & vbCrLf & vbCrLf & _
            "生词本：列出标为生词的单词，学法与系统学习相同；「删去选中的生词」把已掌握的单词移出生词本。" & vbCrLf & vbCrLf & _
            "单词测试：选择类别、课程和单元后点击「进入测试」。选择题从四个选项中选出答案，填空题输入单词后按回车或点击提交；" & _
            "可按汉语或按语音出题，也可答完自动跳到下一题。点击「结束测试」查看成绩。" & vbCrLf & vbCrLf & _
            "单词管理：填写单词、释义、类别、课程和单元后点击「添加」；选中一行点击「删除」删去该词。新的类别稍后会出现在其他页中。" & vbCrLf & vbCrLf & _
            "语音朗读：在文本框中输入英文或中文，点击「朗读」。"
    End Sub

End Class
