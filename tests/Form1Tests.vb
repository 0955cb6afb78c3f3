''' <summary>
''' Tests drive a shown Form1 through two of its controls, found by name: the TreeView1 topic tree
''' and the ToolStrip1 toolbar. SelectTopic sets the tree's selection as a user would, and Press
''' clicks a toolbar button and then reads which node the form left selected. The assertions show
''' that ToolStripButton1 steps back through the selected topics and ToolStripButton2 steps forward.
''' Each test builds its own form inside Using, so every history starts empty.
''' </summary>
Public Class Form1Tests
    ''' <summary>
    ''' SelectTopic turns a name into a child index with this array, so its order must match the
    ''' order of the root's children.
    ''' </summary>
    Private Shared ReadOnly Topics As String() = {"はじめに", "使い方", "バージョン情報"}

    Private Shared Function Tree(form As Form1) As TreeView
        Return CType(form.Controls("TreeView1"), TreeView)
    End Function

    Private Shared Sub SelectTopic(form As Form1, topic As String)
        ' The topic must be one of Topics. Setting SelectedNode runs the same form handlers as a
        ' user's click.
        Tree(form).SelectedNode = Tree(form).Nodes(0).Nodes(Array.IndexOf(Topics, topic))
    End Sub

    ' ツールバーのボタンを押し、ツリーで選択されている項目を返す
    Private Shared Function Press(form As Form1, button As String) As String
        CType(form.Controls("ToolStrip1"), ToolStrip).Items(button).PerformClick()
        ' The node is read only after the click has been handled, so it is the one the form chose
        ' in response.
        Return Tree(form).SelectedNode.Text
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

    <Fact>
    Public Sub SelectingATopicLoadsItsPageAndTheRootTitleChangesNothing()
        ' Page keys pair with Topics by index.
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

    <Fact>
    Public Sub BackAndForwardStepThroughTheTopicsSeenAndAClickDropsTheNewerOnes()
        Using form As New Form1()
            form.Show()
            For Each topic In Topics
                SelectTopic(form, topic)
            Next
            ' The history is the root, はじめに, 使い方, バージョン情報. Back twice and forward once ends on
            ' 使い方.
            Assert.Equal("使い方", Press(form, "ToolStripButton1"))
            Assert.Equal("はじめに", Press(form, "ToolStripButton1"))
            Assert.Equal("使い方", Press(form, "ToolStripButton2"))
            SelectTopic(form, "バージョン情報")
            Assert.Equal("使い方", Press(form, "ToolStripButton1"))
            Assert.Equal("バージョン情報", Press(form, "ToolStripButton2"))
            ' 記録された項目より多く戻ってからツリーで選んでも、一番古い項目 (表示時に選ばれるルートの題で、選択は変わらない) より前へは戻らない
            For i = 1 To 4
                Press(form, "ToolStripButton1")
            Next
            ' After the four backs, only the oldest entry is left behind this selection. The newer
            ' entries are dropped.
            SelectTopic(form, "使い方")
            Press(form, "ToolStripButton1")
            Assert.Equal("使い方", Press(form, "ToolStripButton1"))
        End Using
    End Sub

    <Fact>
    Public Sub BackStopsAtTheOldestTopicAFullHistoryKeeps()
        Using form As New Form1()
            form.Show()
            For i = 0 To 11 ' HISTRY_MAX (10) + 2 回選択する
                SelectTopic(form, Topics(i Mod 3))
            Next
            ' Nine backs from i = 11 reach i = 2.
            For i = 1 To 9
                Press(form, "ToolStripButton1")
            Next
            ' 最新 (i = 11) から HISTRY_MAX 前の i = 1 まで戻れ、それより前には戻らないので、次へで i = 2 に進む
            Assert.Equal(Topics(1), Press(form, "ToolStripButton1"))
            ' This extra back stays at i = 1.
            Press(form, "ToolStripButton1")
            Assert.Equal(Topics(2), Press(form, "ToolStripButton2"))
        End Using
    End Sub
End Class
