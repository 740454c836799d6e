''' <summary>
''' Lets the user tick parts of an imported configuration in a tree and copies only those parts into
''' OriginalConfig, then copies the icon files they use into IconFolder. The caller must set
''' OriginalConfig and IconFolder before calling ImportedConfig, which reads the tree's check state
''' and replaces the chosen sections in place. Top-level tree nodes are addressed by ConfigIndex
''' values and their children by the same enum's prefixed values, so the enum must follow the
''' designer's node order. The AfterCheck handler and the two link labels keep parent and child
''' check boxes in step, using one recursive helper to set subtrees and another to test them.
''' </summary>
Public Class frmConfigImporter

    ''' <summary>
    ''' Changed in place by ImportedConfig, so the caller sees the merged result through its own
    ''' reference; it must be assigned before that call.
    ''' </summary>
    Public OriginalConfig As AuthoringPro_Config

    ''' <summary>
    ''' File names are appended to this with plain string concatenation, so it must end with a path
    ''' separator, e.g. "C:\Icons\" + "a.png" gives "C:\Icons\a.png".
    ''' </summary>
    Public IconFolder As String

    ''' <summary>
    ''' Also guards the Checker lookup in ImportedConfig, because the Checker node no longer exists
    ''' when this is False.
    ''' </summary>
    Private _PerfectEdition As Boolean

    Public Sub New(ByVal PerfectEdition As Boolean)

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        _PerfectEdition = PerfectEdition
        ' RemoveAt(6) drops the seventh top-level node; indices 0 to 5 stay valid only because
        ' Checker is the last top-level node.
        If _PerfectEdition = False Then
            tvImportName.Nodes.RemoveAt(ConfigIndex.Checker)
        End If
    End Sub

    ''' <summary>
    ''' Values overlap on purpose: unprefixed members are top-level node indices, and prefixed
    ''' members are child indices within that parent. For example, HeadingStyle and
    ''' HeadingStyle_HeadingStyle are both 0 but are compared against different levels of the tree.
    ''' </summary>
    Public Enum ConfigIndex
        HeadingStyle = 0
        HeadingStyle_HeadingStyle = 0
        HeadingStyle_FigureHeadingStyle = 1
        HeadingStyle_TableHeadingStyle = 2
        HeadingStyle_AppendixHeadingStyle = 3
        HeadingStyle_ETcHeadingStyle = 4
        BodyStyle = 1
        BodyStyle_BodyStyle = 0
        BodyStyle_TableStyle = 1
        BodyStyle_LegendStyle = 2
        BodyStyle_EtdBodyStyle = 3
        BulletStyle = 2
        BulletStyle_ParagraphNumberStyle = 0
        BulletStyle_BulletStyle = 1
        BulletStyle_ReferenceStyle = 2
        Utilities = 3
        Utilities_HeaderFooter = 0
        Utilities_PageBreak = 1
        Utilities_RotatePage = 2
        Utilities_PageSetup = 3
        Utilities_InsertPasteChart = 4
        Utilities_CrossReference = 5
        Utilities_TOC = 6
        Utilities_Cover = 7
        Utilities_HeadingSetting = 8

        Symbol = 4
        Custom = 5
        Checker = 6

    End Enum

    ''' <summary>
    ''' Each checked child node copies one section reference from ImportConfig onto OriginalConfig
    ''' and queues that section's icon files. Unchecked sections are left as they were, and the
    ''' icons are copied only after every section has been assigned.
    ''' </summary>
    Public Sub ImportedConfig(ByVal ImportConfig As AuthoringPro_Config)
        Dim FileNames As New List(Of String)

        For Each node As TreeNode In tvImportName.Nodes(ConfigIndex.HeadingStyle).Nodes
            If node.Checked = True Then
                ' node.Index is the child's position under its parent, so reordering children in
                ' the designer silently maps them to other sections.
                Select Case node.Index
                    Case ConfigIndex.HeadingStyle_HeadingStyle
                        OriginalConfig.HeadingStyle = ImportConfig.HeadingStyle
                        FileNames.AddRange(ImportConfig.GetIconFileNames(ImportConfig.HeadingStyle))
                    Case ConfigIndex.HeadingStyle_FigureHeadingStyle
                        OriginalConfig.FigureHeadingStyle = ImportConfig.FigureHeadingStyle
                        FileNames.AddRange(ImportConfig.GetIconFileNames(ImportConfig.FigureHeadingStyle))
                    Case ConfigIndex.HeadingStyle_TableHeadingStyle
                        OriginalConfig.TableHeadingStyle = ImportConfig.TableHeadingStyle
                        FileNames.AddRange(ImportConfig.GetIconFileNames(ImportConfig.TableHeadingStyle))
                    Case ConfigIndex.HeadingStyle_AppendixHeadingStyle
                        OriginalConfig.AppendixHeadingStyle = ImportConfig.AppendixHeadingStyle
                        FileNames.AddRange(ImportConfig.GetIconFileNames(ImportConfig.AppendixHeadingStyle))
                    Case ConfigIndex.HeadingStyle_ETcHeadingStyle
                        OriginalConfig.EtcHeadingStyle = ImportConfig.EtcHeadingStyle
                        FileNames.AddRange(ImportConfig.GetIconFileNames(ImportConfig.EtcHeadingStyle))
                End Select
            End If
        Next

        For Each node As TreeNode In tvImportName.Nodes(ConfigIndex.BodyStyle).Nodes
            If node.Checked = True Then
                Select Case node.Index
                    Case ConfigIndex.BodyStyle_BodyStyle
                        OriginalConfig.BodyStyle = ImportConfig.BodyStyle
                        FileNames.AddRange(ImportConfig.GetIconFileNames(ImportConfig.BodyStyle))
                    Case ConfigIndex.BodyStyle_TableStyle
                        OriginalConfig.TableStyle = ImportConfig.TableStyle
                        FileNames.AddRange(ImportConfig.GetIconFileNames(ImportConfig.TableStyle))
                    Case ConfigIndex.BodyStyle_LegendStyle
                        OriginalConfig.LegendStyle = ImportConfig.LegendStyle
                        FileNames.AddRange(ImportConfig.GetIconFileNames(ImportConfig.LegendStyle))
                    Case ConfigIndex.BodyStyle_EtdBodyStyle
                        OriginalConfig.EtcBodyStyle = ImportConfig.EtcBodyStyle
                        FileNames.AddRange(ImportConfig.GetIconFileNames(ImportConfig.EtcBodyStyle))
                End Select
            End If
        Next

        For Each node As TreeNode In tvImportName.Nodes(ConfigIndex.BulletStyle).Nodes
            If node.Checked = True Then
                Select Case node.Index
                    Case ConfigIndex.BulletStyle_ParagraphNumberStyle
                        OriginalConfig.ParagraphNumberStyle = ImportConfig.ParagraphNumberStyle
                        FileNames.AddRange(ImportConfig.GetIconFileNames(ImportConfig.ParagraphNumberStyle))
                    Case ConfigIndex.BulletStyle_BulletStyle
                        OriginalConfig.BulletStyle = ImportConfig.BulletStyle
                        FileNames.AddRange(ImportConfig.GetIconFileNames(ImportConfig.BulletStyle))
                    Case ConfigIndex.BulletStyle_ReferenceStyle
                        OriginalConfig.ReferenceStyle = ImportConfig.ReferenceStyle
                        FileNames.AddRange(ImportConfig.GetIconFileNames(ImportConfig.ReferenceStyle))
                End Select
            End If
        Next

        For Each node As TreeNode In tvImportName.Nodes(ConfigIndex.Utilities).Nodes
            If node.Checked = True Then
                Select Case node.Index
                    Case ConfigIndex.Utilities_HeaderFooter
                        OriginalConfig.HeaderFooter = ImportConfig.HeaderFooter
                        FileNames.AddRange(ImportConfig.GetIconFileNames(ImportConfig.HeaderFooter))
                    Case ConfigIndex.Utilities_PageBreak
                        OriginalConfig.PageBreak = ImportConfig.PageBreak
                        FileNames.AddRange(ImportConfig.GetIconFileNames(ImportConfig.PageBreak))
                    Case ConfigIndex.Utilities_RotatePage
                        OriginalConfig.RotatePage = ImportConfig.RotatePage
                        FileNames.AddRange(ImportConfig.GetIconFileNames(ImportConfig.RotatePage))
                    Case ConfigIndex.Utilities_PageSetup
                        OriginalConfig.PageSetup = ImportConfig.PageSetup
                        FileNames.AddRange(ImportConfig.GetIconFileNames(ImportConfig.PageSetup))
                    Case ConfigIndex.Utilities_InsertPasteChart
                        OriginalConfig.InsertPasteChart = ImportConfig.InsertPasteChart
                        FileNames.AddRange(ImportConfig.GetIconFileNames(ImportConfig.InsertPasteChart))
                    Case ConfigIndex.Utilities_CrossReference
                        OriginalConfig.CrossReference = ImportConfig.CrossReference
                        FileNames.AddRange(ImportConfig.GetIconFileNames(ImportConfig.CrossReference))
                    Case ConfigIndex.Utilities_TOC
                        OriginalConfig.TOC = ImportConfig.TOC
                        FileNames.AddRange(ImportConfig.GetIconFileNames(ImportConfig.TOC))
                    Case ConfigIndex.Utilities_Cover
                        OriginalConfig.Cover = ImportConfig.Cover
                        FileNames.AddRange(ImportConfig.GetIconFileNames(ImportConfig.Cover))
                    Case ConfigIndex.Utilities_HeadingSetting
                        OriginalConfig.HeadingSetting = ImportConfig.HeadingSetting
                        FileNames.AddRange(ImportConfig.GetIconFileNames(ImportConfig.HeadingSetting))
                End Select
            End If
        Next

        ' Symbol and Custom have no children, so their own check box decides the import.
        If tvImportName.Nodes(ConfigIndex.Symbol).Checked = True Then
            OriginalConfig.Symbol = ImportConfig.Symbol
            FileNames.AddRange(ImportConfig.GetIconFileNames(ImportConfig.Symbol))
        End If

        If tvImportName.Nodes(ConfigIndex.Custom).Checked = True Then
            OriginalConfig.Custom = ImportConfig.Custom
            FileNames.AddRange(ImportConfig.GetIconFileNames(ImportConfig.Custom))
        End If

        ' Without this guard, Nodes(6) would be out of range in editions where the constructor
        ' removed the node.
        If _PerfectEdition = True Then
            If tvImportName.Nodes(ConfigIndex.Checker).Checked = True Then
                OriginalConfig.Checker = ImportConfig.Checker
                FileNames.AddRange(ImportConfig.GetIconFileNames(ImportConfig.Checker))
            End If

        End If

        ' Existing icons are overwritten. A name listed twice is copied twice. A failed copy
        ' throws and skips the remaining files, although the config sections have already been
        ' replaced.
        For Each FileName As String In FileNames
            IO.File.Copy(FileName, IconFolder + IO.Path.GetFileName(FileName), True)
        Next

    End Sub

    ''' <summary>
    ''' Walks the whole subtree depth first. Each assignment raises AfterCheck with action Unknown,
    ''' which node_AfterCheck ignores, so this does not re-enter the handler.
    ''' </summary>
    Private Sub CheckedChange_AllChildNodes(ByVal treeNode As System.Windows.Forms.TreeNode, ByVal nodeChecked As Boolean)
        Dim node As System.Windows.Forms.TreeNode
        For Each node In treeNode.Nodes
            node.Checked = nodeChecked
            If node.Nodes.Count > 0 Then
                Me.CheckedChange_AllChildNodes(node, nodeChecked)
            End If
        Next node

    End Sub

    ' This is after node check.
    Private Sub node_AfterCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvImportName.AfterCheck
        ' Programmatic changes, including the cascades below, arrive as Unknown. Skipping them
        ' stops each cascade from triggering another one.
        If e.Action <> TreeViewAction.Unknown Then
            If e.Node.Nodes.Count > 0 Then
                Me.CheckedChange_AllChildNodes(e.Node, e.Node.Checked)
            End If

            ' Each ancestor is updated only when all of its descendants now agree with the clicked
            ' node. For example, if five heading children are checked and the user unchecks one,
            ' CheckedCheck_AllChildNodes returns False and the parent stays checked. The parent
            ' becomes unchecked only when the last of the five is cleared.
            If e.Node.Parent IsNot Nothing Then
                Dim parent As TreeNode = e.Node.Parent
                While True
                    If Me.CheckedCheck_AllChildNodes(parent, e.Node.Checked) Then
                        parent.Checked = e.Node.Checked
                    End If

                    ' The loop continues past an ancestor that was not changed, so a higher
                    ' ancestor is still tested against its full subtree.
                    If parent.Parent Is Nothing Then
                        Exit While
                    End If

                    parent = parent.Parent
                End While
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns False at the first descendant whose state differs from nodeChecked, searching depth
    ''' first. A node without children returns True, so a parent is always updated from an empty
    ''' subtree.
    ''' </summary>
    Private Function CheckedCheck_AllChildNodes(ByVal treeNode As System.Windows.Forms.TreeNode, ByVal nodeChecked As Boolean) As Boolean
        Dim node As System.Windows.Forms.TreeNode
        For Each node In treeNode.Nodes
            If node.Checked <> nodeChecked Then
                Return False
            End If

            If node.Nodes.Count > 0 Then
                If Not Me.CheckedCheck_AllChildNodes(node, nodeChecked) Then
                    Return False
                End If
            End If
        Next node

        Return True
    End Function

    ''' <summary>
    ''' Sets each top-level node and then its subtree. Because these are programmatic changes,
    ''' AfterCheck does no propagation of its own here.
    ''' </summary>
    Private Sub llblAllChecked_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblAllChecked.LinkClicked
        For Each node As TreeNode In tvImportName.Nodes
            node.Checked = True
            CheckedChange_AllChildNodes(node, True)
        Next
    End Sub

    ''' <summary>
    ''' Mirror of the check-all handler, clearing every node. Like that handler, it relies on the
    ''' Unknown action to keep node_AfterCheck idle.
    ''' </summary>
    Private Sub llblAllUnChecked_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblAllUnChecked.LinkClicked
        For Each node As TreeNode In tvImportName.Nodes
            node.Checked = False
            CheckedChange_AllChildNodes(node, False)
        Next
    End Sub

End Class
