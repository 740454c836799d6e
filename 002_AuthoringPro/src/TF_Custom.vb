Imports Authoring_Pro.My.Resources
Imports WD_Common
Imports WD_Common.Display_Management

''' <summary>
''' Runs a stored macro by name through the Word application object, and while the ribbon is shown
''' it rejects an empty name and clears a name that no longer matches any available macro.
''' </summary>
<Serializable()> Public Class TF_Custom
    Inherits TF_Core

    Public MacroName As String

    ''' <summary>
    ''' The success message shows only the text after the first period, so "Module1.DoIt" displays
    ''' as "DoIt"; with no period, IndexOf gives -1 and the whole name is shown.
    ''' </summary>
    Public Overrides Sub FunctionExecuter()

        Try
            '設定されている文字列をマクロとして実行する
            wdApp.Run(MacroName)

            'メッセージ表示
            ShowMessage(String.Format(AP_Message.String345, MacroName.Substring(MacroName.IndexOf(".") + 1)), False, False, True, False)
        Catch ex As Exception
            ShowErrorMessage(AP_ErrorMessage.String45, ex)
            Exit Sub
        End Try
    End Sub

    Public Sub Check_Parameter()

        'カスタムが無い場合は例外
        If Ribbon.Visible Then
            ' In VB, Nothing compares equal to "", so an unset name also throws.
            If MacroName = "" Then Throw New Exception(AP_Message.String346)
        End If

    End Sub

    Public Sub Change_TemplateSetting()

        'パラメータがあればリボン保持マクロのみ
        If Ribbon.Visible Then
            ' An unset name stays Nothing rather than being checked or cleared.
            If Not IsNothing(MacroName) Then
                Dim macroList As List(Of String) = WD_Common.GetMacroNames(True)
                ' An empty macro list keeps the name. Otherwise a name that finds no
                ' case-sensitive match is cleared.
                If macroList.Count = 0 Then Exit Sub
                For Each thisMacro As String In macroList
                    If MacroName.Equals(thisMacro) Then Exit Sub
                Next
                MacroName = ""
            End If
        End If
    End Sub

End Class
