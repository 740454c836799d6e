Partial Public Class ucChecker

    ''' <summary>
    ''' How the findings list is grouped; the value is what My.Settings.CheckerViewMode stores
    ''' (the menu handlers in ucChecker.4.vb write 0 to 3 in this order).
    ''' </summary>
    Public Enum ViewMode
        ErrorLevel = 0
        ParagraphSection = 1
        FindType = 2
        OperationType = 3
    End Enum

    ''' <summary>
    ''' What the Check button does (TF_Checker.CheckStartType, the index of the editor's combo
    ''' box): let the user pick the sub-checkers first, or run every valid checker.
    ''' </summary>
    Public Enum CheckerStartModeType
        SelectChecker = 0
        FullChecker = 1
    End Enum

    ''' <summary>
    ''' Slots of ItemCounter after the three error levels (0 to 2): excluded, all findings, and
    ''' converted, as SetItemCounter shows them.
    ''' </summary>
    Public Enum ConvertState
        Excluded = 3
        Available = 4
        Converted = 5
    End Enum

End Class
