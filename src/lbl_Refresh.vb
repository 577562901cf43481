''' <summary>
''' Clears and repaints the channel value and type labels of the main window.
''' </summary>
Public Class lbl_Refresh
    Public Sub labels_Clear()
        For i As Short = 0 To 4
            form1.Label1(i).Text = ""
        Next
        form1._LblType_0.Text = ""
        form1._Lbltype_1.Text = ""
        form1._Lbltype_2.Text = ""
        form1._Lbltype_3.Text = ""
        form1._Lbltype_4.Text = ""
    End Sub

    Public Sub labels_Refresh()
        form1.Fra_AD.Refresh()
    End Sub
End Class
