' Lists and edits the current user's AppCompatFlags\Layers registry values, where each value name
' is a program path and its data is that program's compatibility flag string. On load the form
' translates its text if needed, scales the tree for DPI, reads every value into one tree node per
' program with its icon and flag string, and shows the node count. Adding picks an .exe, merges
' RUNASADMIN into its flags and replaces or appends its node. Deleting removes the selected value
' and its node. The tree is the only in-memory copy, so each edit changes registry and tree
' together and refreshes the count.
Imports System.IO
Imports DevComponents.AdvTree
Imports Microsoft.Win32
Imports W10MPCL
Imports Windows10Manager.Moudle_Other

Public Class frmCompatibleManager

#Region "********************全局变量********************"
    'MultiLanguaged字符串
    Dim strTotal As String = "Total"
    Dim strHelpTip As String = "If you don't set permissions requirements, the default is ""TRUE"""
    Dim strExecutableFiles As String = "Executable Files("
    Dim strExeFilter As String = "*.exe"
#End Region

#Region "********************窗体加载********************"
    Private Sub frmCompatibleManager_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormSetting.SetFormAllControlsFontSize(Me)
        MultiLanguage()
        SetDPIScale()
        ' Runs after MultiLanguage so the count label below uses the translated strTotal.
        GetCompatibleUAC()
        ' Counts top-level nodes only, which is one per registry value read.
        lblTotalTip.Text = strTotal & ": " & atCompatibilityManager.Nodes.Count
        pbHelp.Image = questionIcon
        BalloonTip1.SetBalloonCaption(pbHelp, Me.Text)
        BalloonTip1.SetBalloonText(pbHelp, strHelpTip)
        AddHandler BalloonTip1.BalloonDisplaying, AddressOf ShowHelpTip.BalloonTip_BalloonDisplaying
    End Sub
    Private Sub MultiLanguage()
        If W10MPCL.MultiLanguage.CurrentLanguage <> W10MPCL.MultiLanguage.LanguageType.English.ToString Then
            W10MPCL.MultiLanguage.ComponentUpdateLangText(Me, 2398)

            Dim strColumnEXEName As String = "Program"
            W10MPCL.MultiLanguage.StringUpdateLangText(strColumnEXEName, 153)
            chEXEFile.Text = strColumnEXEName

            W10MPCL.MultiLanguage.ComponentUpdateLangText(chCompatibility, 2233)
            W10MPCL.MultiLanguage.ComponentUpdateLangText(btnXAdd, 87)
            W10MPCL.MultiLanguage.ComponentUpdateLangText(btnXDelete, 89)

            W10MPCL.MultiLanguage.StringUpdateLangText(strTotal, 24)
            W10MPCL.MultiLanguage.StringUpdateLangText(strHelpTip, 2462)
            W10MPCL.MultiLanguage.StringUpdateLangText(strExecutableFiles, 100)
            W10MPCL.MultiLanguage.StringUpdateLangText(strExeFilter, 13)
        End If
    End Sub
    Private Sub SetDPIScale()
        DPI.SetAdvTreeColumnWidth(atCompatibilityManager)
        DPI.SetAdvTreeNodeSpacing(atCompatibilityManager)
    End Sub
#End Region

#Region "********************控件动作********************"
    Private Sub btnXDelete_Click(sender As Object, e As EventArgs) Handles btnXDelete.Click
        ' The delete button is only enabled while a visible node is selected. Node text is the
        ' value name, the full path.
        ' DeleteCompatibleUAC always returns True, so the node is always removed here.
        If DeleteCompatibleUAC(atCompatibilityManager.SelectedNode.Text) = True Then
            atCompatibilityManager.SelectedNode.Remove()
            lblTotalTip.Text = strTotal & ": " & atCompatibilityManager.Nodes.Count
        End If
    End Sub
    Private Sub btnXAdd_Click(sender As Object, e As EventArgs) Handles btnXAdd.Click
        ' Builds a display|pattern pair such as "Executable Files(*.exe)|*.exe", so both halves
        ' follow the translated strings.
        OpenFileDialog1.Filter = strExecutableFiles & strExeFilter & ")|" & strExeFilter
        OpenFileDialog1.InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles)
        ' Cleared so a path picked on an earlier add is not offered again.
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            AddCompatibleUAC(OpenFileDialog1.FileName)
            lblTotalTip.Text = strTotal & ": " & atCompatibilityManager.Nodes.Count
        End If
    End Sub
    Private Sub atCompatibilityManager_SelectedIndexChanged(sender As Object, e As EventArgs) Handles atCompatibilityManager.SelectedIndexChanged
        SetControlStatus()
    End Sub
    Private Sub SetControlStatus()
        ' Only visible selected nodes count, so a hidden selection leaves Delete disabled.
        If SetAdvTree.GetVisibleSelectedNodeCount(atCompatibilityManager.SelectedNodes) > 0 Then
            btnXDelete.Enabled = True
        Else
            btnXDelete.Enabled = False
        End If
    End Sub
#End Region

#Region "********************自定义函数********************"
    Private Sub GetCompatibleUAC()
        ' Any exception ends loading silently and keeps the nodes added before it.
        Try

            ' Opened read-only. If the Layers key does not exist, the list stays empty and the
            ' count shows zero.
            Dim Key As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows NT\CurrentVersion\AppCompatFlags\Layers\")

            If Key IsNot Nothing Then
                '取得所有值名称
                Dim aryValue() As String = Key.GetValueNames
                '遍历值名称数组
                For Each ValueName As String In aryValue

                    Dim ValueNode As New Node(ValueName)
                    ' The value name is used as the file path for the icon lookup, and a null
                    ' result leaves the node without an image.
                    Dim Icon As Icon = MyClsIcon.GetFileFolderDefaultIcon(ValueName, MyClsIcon.IconSize.Large)
                    If Icon IsNot Nothing Then
                        ValueNode.Image = Icon.ToBitmap
                    End If
                    ' Entries whose program file no longer exists are kept but marked with the
                    ' critical style.
                    If File.Exists(ValueName) = False Then
                        SetAdvTree.SetNodeAsCriticalElementStyle(ValueNode)
                    End If

                    ' The data becomes the second cell, and a value removed since GetValueNames
                    ' yields an empty cell.
                    Dim ValueText = Key.GetValue(ValueName, "").ToString
                    ValueNode.Cells.Add(New Cell(ValueText))

                    DPI.SetAdvTreeNodeHeight(ValueNode)

                    atCompatibilityManager.Nodes.Add(ValueNode)

                Next
                Key.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Function DeleteCompatibleUAC(ByVal ValueName As String) As Boolean
        ' Removes the whole value, so every flag stored for that program goes, not only
        ' RUNASADMIN.
        MyClsREG_DeleteValue.DeleteRegValue(Registry.CurrentUser, "Software\Microsoft\Windows NT\CurrentVersion\AppCompatFlags\Layers\", ValueName)
        Return True
    End Function
    Private Sub AddCompatibleUAC(ByVal ValueName As String)
        ' The admin flag joins the program's other flags, and the same flag text is put in its
        ' node's cell, which replaces a node already listed for it, so the list matches the
        ' registry without reloading it.
        Dim Flags As String = "~ RUNASADMIN"
        Using Key As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows NT\CurrentVersion\AppCompatFlags\Layers\")
            ' A missing key and a missing value both give an empty string, which selects the
            ' default flags below.
            Dim OldFlags As String = If(Key Is Nothing, "", Key.GetValue(ValueName, "").ToString)
            ' Three cases: flags already holding RUNASADMIN are kept unchanged, other flags such
            ' as "~ X" become "~ X RUNASADMIN", and no value at all keeps the default "~
            ' RUNASADMIN".
            If OldFlags.Contains("RUNASADMIN") Then Flags = OldFlags Else If OldFlags <> "" Then Flags = OldFlags & " RUNASADMIN"
        End Using
        MyClsREG_SZ.SetRegValue(Registry.CurrentUser, "Software\Microsoft\Windows NT\CurrentVersion\AppCompatFlags\Layers\", ValueName, Flags)
        ' Matched ignoring case, as registry value names are, so re-adding a listed program swaps
        ' its node instead of duplicating it.
        atCompatibilityManager.Nodes.Cast(Of Node).FirstOrDefault(Function(n) String.Equals(n.Text, ValueName, StringComparison.OrdinalIgnoreCase))?.Remove()

        Dim Node As New Node(ValueName)
        '将图片存储到Node的Image属性中
        Dim Icon As Icon = MyClsIcon.GetFileFolderDefaultIcon(ValueName, MyClsIcon.IconSize.Large)
        If Icon IsNot Nothing Then
            Node.Image = Icon.ToBitmap
        End If

        Node.Cells.Add(New Cell(Flags))

        DPI.SetAdvTreeNodeHeight(Node)
        '将Node添加到AdvTree节点集中
        atCompatibilityManager.Nodes.Add(Node)

    End Sub
#End Region

End Class
