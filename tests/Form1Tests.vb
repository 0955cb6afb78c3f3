Public Class Form1Tests
    Private Shared ReadOnly Topics As String() = {"はじめに", "使い方", "バージョン情報"}

    Private Shared Function Tree(form As Form1) As TreeView
        Return CType(form.Controls("TreeView1"), TreeView)
    End Function

    <Fact>
    Public Sub LoadTitlesTheWindowAndFillsTheTree()
        Using form As New Form1()
            form.Show()
            Assert.True(form.TopMost)
            Assert.Equal("MOSpeechヘルプ", form.Text)
            Dim root As TreeNode = Tree(form).Nodes(0)
            Assert.Equal("MOSpeechヘルプ", root.Text)
            Assert.Equal(Topics, root.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToArray())
        End Using
    End Sub
End Class
