Imports System.Reflection

''' <summary>
''' Drives the forms as a user does: clicks go through the controls' own Click events.
''' </summary>
Module Ui

    Sub Click(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, New Object() {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    Function MainForm(ByVal partType As Integer) As RC.frmRC
        Dim f As New RC.frmRC
        f.Show()
        Application.DoEvents()
        f.LstTipDet.SelectedIndex = partType
        Return f
    End Function

    ''' <summary>
    ''' Chooses the colour of each band in turn: a band button, then a colour label.
    ''' </summary>
    Sub Bands(ByVal f As RC.frmRC, ByVal ParamArray buttonsAndColours() As Control)
        For i = 0 To buttonsAndColours.Length - 1 Step 2
            CType(buttonsAndColours(i), Button).PerformClick()
            Click(buttonsAndColours(i + 1))
        Next
    End Sub
End Module
