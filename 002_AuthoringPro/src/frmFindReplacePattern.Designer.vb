<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFindReplacePattern
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents Hint As System.Windows.Forms.ToolTip
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tabFindPattern As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtFindUnderLine As System.Windows.Forms.TextBox
    Friend WithEvents chkFindUnderLine As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtFindSuperscript As System.Windows.Forms.TextBox
    Friend WithEvents txtFindItalic As System.Windows.Forms.TextBox
    Friend WithEvents chkFindItalic As System.Windows.Forms.CheckBox
    Friend WithEvents chkFindSuperscript As System.Windows.Forms.CheckBox
    Friend WithEvents chkFindSubscript As System.Windows.Forms.CheckBox
    Friend WithEvents txtFindSubscript As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents chkFindBold As System.Windows.Forms.CheckBox
    Friend WithEvents txtFindBold As System.Windows.Forms.TextBox
    Friend WithEvents cmbFindFontName As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents chkMatchCase As System.Windows.Forms.CheckBox
    Friend WithEvents chkMatchByte As System.Windows.Forms.CheckBox
    Friend WithEvents chkMatchWholeWord As System.Windows.Forms.CheckBox
    Friend WithEvents chkMatchPrefix As System.Windows.Forms.CheckBox
    Friend WithEvents chkMatchWildcards As System.Windows.Forms.CheckBox
    Friend WithEvents chkMatchSuffix As System.Windows.Forms.CheckBox
    Friend WithEvents chkMatchFuzzy As System.Windows.Forms.CheckBox
    Friend WithEvents chkMatchSoundsLike As System.Windows.Forms.CheckBox
    Friend WithEvents chkMatchAllWordForms As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtFindString As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tabReplacePattern As System.Windows.Forms.TabPage
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents chkExcludeBody As System.Windows.Forms.CheckBox
    Friend WithEvents chkExcludeFootnote As System.Windows.Forms.CheckBox
    Friend WithEvents chkExcludeFooter As System.Windows.Forms.CheckBox
    Friend WithEvents chkExcludeShape As System.Windows.Forms.CheckBox
    Friend WithEvents chkExcludeHeader As System.Windows.Forms.CheckBox
    Friend WithEvents chkExcludeTable As System.Windows.Forms.CheckBox
    Friend WithEvents chkExcludeEndnote As System.Windows.Forms.CheckBox
    Friend WithEvents llblExcludeString As System.Windows.Forms.LinkLabel
    Friend WithEvents cmbFindStyleName As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents chkMatchParagraphLast As System.Windows.Forms.CheckBox
    Friend WithEvents chkMatchMultiLine As System.Windows.Forms.CheckBox
    Friend WithEvents chkMatchParagraphFirst As System.Windows.Forms.CheckBox
    Friend WithEvents llblExcludeStyleList As System.Windows.Forms.LinkLabel
    Friend WithEvents chkExcludeStyle As System.Windows.Forms.CheckBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtDetailMessage As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents tlpReplacePattern As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents chkLowerCase As System.Windows.Forms.CheckBox
    Friend WithEvents chkWidthHalfWidth As System.Windows.Forms.CheckBox
    Friend WithEvents chkWidthFullWidth As System.Windows.Forms.CheckBox
    Friend WithEvents chkUpperCase As System.Windows.Forms.CheckBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents tlpReplaceFont As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtReplaceUnderLine As System.Windows.Forms.TextBox
    Friend WithEvents chkReplaceUnderLine As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtReplaceSuperscript As System.Windows.Forms.TextBox
    Friend WithEvents txtReplaceItalic As System.Windows.Forms.TextBox
    Friend WithEvents chkReplaceItalic As System.Windows.Forms.CheckBox
    Friend WithEvents chkReplaceSuperscript As System.Windows.Forms.CheckBox
    Friend WithEvents chkReplaceSubscript As System.Windows.Forms.CheckBox
    Friend WithEvents txtReplaceSubscript As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chkReplaceBold As System.Windows.Forms.CheckBox
    Friend WithEvents txtReplaceBold As System.Windows.Forms.TextBox
    Friend WithEvents cmbReplaceFontName As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents tlpReplaceString As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents llblDelReplaceString As System.Windows.Forms.LinkLabel
    Friend WithEvents cmbReplaceString As System.Windows.Forms.ComboBox
    Friend WithEvents llblAddReplaceString As System.Windows.Forms.LinkLabel
    Friend WithEvents TableLayoutPanel7 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents chkUnReplace As System.Windows.Forms.CheckBox
    Friend WithEvents txtReplaceMessage As System.Windows.Forms.TextBox
End Class
