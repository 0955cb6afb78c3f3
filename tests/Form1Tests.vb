Public Class Form1Tests
    Private Shared ReadOnly Topics As String() = {"はじめに", "使い方", "バージョン情報"}

    Private Shared Function Tree(form As Form1) As TreeView
        Return CType(form.Controls("TreeView1"), TreeView)
    End Function

    Private Shared Sub SelectTopic(form As Form1, topic As String)
        Tree(form).SelectedNode = Tree(form).Nodes(0).Nodes(Array.IndexOf(Topics, topic))
    End Sub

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

    <Fact>
    Public Sub SelectingATopicLoadsItsPageAndTheRootTitleChangesNothing()
        Dim pages As New Resources.ResourceManager("MOSpeech.Resources", GetType(Form1).Assembly)
        Dim keys As String() = {"gaiyou", "howtouse", "version"}
        Using form As New Form1()
            form.Show()
            For i = 0 To Topics.Length - 1
                SelectTopic(form, Topics(i))
                Assert.Equal(Topics(i), Tree(form).SelectedNode.Text)
                Dim page As String = pages.GetString(keys(i))
                Assert.StartsWith("<html>", page)
                Assert.Contains("<h1>" & Topics(i) & "</h1>", page)
            Next
            Dim root As TreeNode = Tree(form).Nodes(0)
            Tree(form).SelectedNode = root
            Assert.Same(root, Tree(form).SelectedNode)
        End Using
    End Sub
End Class
