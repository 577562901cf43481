''' <summary>
''' The channel settings shared by the main window and the settings window (Form2), index 0-4 each,
''' and the text of the tray icon's next balloon.
''' </summary>
Module Module1
    Public Value_Name(4) As String
    Public maskOfValue(4) As String
    Public ad_res(4) As Integer
    Public multiplier(4) As Double
    Public ad_resTable As Integer
    Public VREF_default As Double
    Public textToolTipIcon As String
End Module
