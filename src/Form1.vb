Public Class Form1
    Dim strKoumoku As String 'チェックする用語
    Dim HelpTermHistry As String() = New String(100) {} 'ヘルプビューアに使用
    ''' <summary>
    ''' Index into HelpTermHistry of the page now shown; 0 is the newest entry and larger values are
    ''' older ones.
    ''' </summary>
    Dim HelpHistryLocation As Integer = 0 'インデックス格納用
    Dim HelpHistryCount As Integer = 0 '履歴の数格納用 'これはヘルプをクリックすると加算する
    ''' <summary>
    ''' Highest filled index of HelpTermHistry, or -1 while the history is empty.
    ''' </summary>
    Dim HelpHistryCountMax As Integer = -1 '最大値保持
    ''' <summary>
    ''' With index 0 as the newest, at most HISTRY_MAX + 1 entries (indexes 0 to 10) are kept.
    ''' </summary>
    Const HISTRY_MAX As Integer = 10
    ''' <summary>
    ''' Set by the back and forward buttons, so the next tree selection first drops the entries
    ''' newer than HelpHistryLocation.
    ''' </summary>
    Dim HelpViewMode As Boolean = False   '履歴か、ナビケーションからクリックしたかを判定する

    Private Sub Form1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave

    End Sub

    Private Sub form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'フォームをアクティブに' 'フォーカスが来る
        TopMost = True
        Text = "MOSpeechヘルプ"

        LoadTree()
    End Sub

    Private Sub LoadTree()
        Dim parent As TreeNode = TreeView1.Nodes.Add("MOSpeechヘルプ")
        parent.Nodes.Add("はじめに")
        parent.Nodes.Add("使い方")
        parent.Nodes.Add("バージョン情報")

    End Sub

    Private Sub TreeView1_AfterSelect(sender As Object, e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        Dim Temp As String() = New String(20) {}
        Dim HelpCount As Integer
        ' help_browse sets SelectedNode again, which raises this event a second time; strKoumoku
        ' already holds that text, so the second call returns here.
        If TreeView1.SelectedNode.Text = strKoumoku Then Exit Sub '履歴の前後にジャンプしたときの選択は記録しない
        If HelpViewMode = True Then     '履歴の前後にジャンプしたあとならば
            ' This shifts entries from HelpHistryLocation to HelpHistryCountMax down to index 0.
            ' For example, with Max 4 and Location 2, entries 2 to 4 move to 0 to 2, and Max
            ' becomes 2.
            For HelpCount = HelpHistryLocation To HelpHistryCountMax
                HelpTermHistry(HelpCount - HelpHistryLocation) = HelpTermHistry(HelpCount)
            Next
            HelpHistryCountMax = HelpHistryCountMax - HelpHistryLocation

            HelpViewMode = False
        End If
        For HelpCount = 0 To HelpHistryCountMax

            Temp(HelpCount) = HelpTermHistry(HelpCount)
        Next
        ' When the list is full, only entries 0 to 9 shift up one place, so the oldest entry
        ' (index 10) is dropped. Otherwise every entry shifts and Max grows by one.
        If HelpHistryCountMax = HISTRY_MAX Then   '履歴数
            For HelpCount = 0 To HelpHistryCountMax - 1
                HelpTermHistry(HelpCount + 1) = Temp(HelpCount)
            Next
        Else
            For HelpCount = 0 To HelpHistryCountMax
                HelpTermHistry(HelpCount + 1) = Temp(HelpCount)
            Next
        End If
        If HelpHistryCountMax < HISTRY_MAX Then
            HelpHistryCountMax = HelpHistryCountMax + 1
        End If
        strKoumoku = TreeView1.SelectedNode.Text
        help_browse(strKoumoku)
        ' Slot 0 was freed by the shift above, so the new page becomes the newest entry.
        HelpTermHistry(0) = strKoumoku
        HelpHistryLocation = 0
    End Sub

    ''' <summary>
    ''' Each index picks a child one level deeper, so {0, 1} is the second child of the first root
    ''' node.
    ''' </summary>
    Private Function GetNodeFromPosition(ByVal Nodes As TreeNodeCollection, ByVal ParamArray Indexes() As Integer) As TreeNode
        Dim Node As TreeNode = Nodes(Indexes(0))
        For I = 1 To Indexes.Length - 1
            Node = Node.Nodes(Indexes(I))
        Next
        Return Node
    End Function
    Private Sub help_browse(ByVal Bterm As String)

        If Bterm = "はじめに" Then

            WebBrowser1.DocumentText = My.Resources.gaiyou
            TreeView1.SelectedNode = GetNodeFromPosition(TreeView1.Nodes, New Integer() {0, 0})
            TreeView1.Focus()

        ElseIf Bterm = "使い方" Then

            WebBrowser1.DocumentText = My.Resources.howtouse
            TreeView1.SelectedNode = GetNodeFromPosition(TreeView1.Nodes, New Integer() {0, 1})
            TreeView1.Focus()
        ElseIf Bterm = "バージョン情報" Then
            WebBrowser1.DocumentText = My.Resources.version
            TreeView1.SelectedNode = GetNodeFromPosition(TreeView1.Nodes, New Integer() {0, 2})

            TreeView1.Focus()
        End If

    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' Going back moves toward older entries, which have higher indexes.
        If HelpHistryLocation < HelpHistryCountMax Then '記録された一番古い項目より前には戻らない
            HelpHistryLocation = HelpHistryLocation + 1
            strKoumoku = HelpTermHistry(HelpHistryLocation)
            help_browse(strKoumoku)
        End If
        ' This is set even when there was no move, so the next selection still trims the history.
        HelpViewMode = True
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        ' Going forward moves toward index 0, the newest entry.
        If HelpHistryLocation <> 0 Then
            HelpHistryLocation = HelpHistryLocation - 1
            strKoumoku = HelpTermHistry(HelpHistryLocation)
            help_browse(strKoumoku)
        End If
        HelpViewMode = True
    End Sub
End Class
