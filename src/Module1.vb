''' <summary>
''' Holds program-wide public settings: colours, style, sound, step-up mode, stage progress and
''' combo box text.
''' </summary>
Module Module1

    Public FormColor As Color
    Public StringsColor As Color
    Public Style As Integer
    Public Sound As Boolean
    Public StepUp As Boolean
    Public StageClear As Integer
    Public ComboBoxText As String
    Public StageNumber As Integer

End Module
