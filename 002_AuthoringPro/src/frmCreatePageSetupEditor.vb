''' <summary>
''' Edits which groups of page settings a page setup button copies from the template, and whether
''' it works on every section or on the selection's section.
''' </summary>
Public Class frmCreatePageSetupEditor

    ''' <summary>
    ''' The list shows one entry per field of PageSetupSetting, in declaration order; the getter
    ''' returns a new setting, so the one given is never changed.
    ''' </summary>
    Public Property sPageSetupSetting() As TF_PageSetup.PageSetupSetting
        Get
            Dim Setting As New TF_PageSetup.PageSetupSetting
            For i As Integer = 0 To clbPageSetupSetting.Items.Count - 1
                GetType(TF_PageSetup.PageSetupSetting).GetField(clbPageSetupSetting.Items(i).ToString).SetValue(Setting, clbPageSetupSetting.GetItemChecked(i))
            Next
            Return Setting
        End Get
        Set(ByVal value As TF_PageSetup.PageSetupSetting)
            clbPageSetupSetting.Items.Clear()
            For Each Field As System.Reflection.FieldInfo In GetType(TF_PageSetup.PageSetupSetting).GetFields()
                clbPageSetupSetting.Items.Add(Field.Name, CBool(Field.GetValue(value)))
            Next
        End Set
    End Property

    Public Property SettingRange() As TF_PageSetup.PageSetupRange
        Get
            If rdoSelectionsSection.Checked Then Return TF_PageSetup.PageSetupRange.SelectionsSection
            Return TF_PageSetup.PageSetupRange.AllSection
        End Get
        Set(ByVal value As TF_PageSetup.PageSetupRange)
            rdoSelectionsSection.Checked = (value = TF_PageSetup.PageSetupRange.SelectionsSection)
            rdoAllSection.Checked = Not rdoSelectionsSection.Checked
        End Set
    End Property
End Class
