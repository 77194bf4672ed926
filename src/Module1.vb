''' <summary>
''' Values shared by Form1 and Dialog1. The settings dialog writes them, and Form1 applies them and
''' saves them to My.Settings.
''' </summary>
Module Module1
    Public FirstTime As Boolean
    ''' <summary>The folder being shown.</summary>
    Public CurrentFolder As String
    ''' <summary>The folder that the settings dialog returns.</summary>
    Public TargetFolder As String
    ''' <summary>Milliseconds between photos, given to Timer1.Interval.</summary>
    Public DisplayInterval As Integer
    Public FrameColor As Color
    Public PhotoFrameFont As Font
    Public IsTopMost As Boolean
End Module
