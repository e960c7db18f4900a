''' <summary>
''' Shared flags and selection indexes, plus a filter that passes a typed character only if allowed.
''' </summary>
Module ModCommon
    Public abo As Boolean
    Public RC_Load As Boolean = True
    Public Dopusk As Object
    Public selSMD As Integer
    Public selDetal As Integer
    Function Only_NumberA_F(ByVal theParam As String, ByVal DopustZnaki As String)
        theParam = UCase(theParam)
        If theParam = "." Then theParam = ","
        ' Appending Chr(8) lets backspace through as well.
        If InStr(DopustZnaki & Chr(8), theParam) > 0 Then
            Only_NumberA_F = theParam
        Else
            Only_NumberA_F = ""
        End If
    End Function

End Module
