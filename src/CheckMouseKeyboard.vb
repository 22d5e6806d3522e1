''' <summary>
''' Holds two private procedures that touch only their own local variables and return nothing.
''' </summary>
Module CheckMouseKeyboard

    Private Sub CheckMouseMove()
        Dim CurrentX, CurrentY As Integer
        Dim OldX, OldY As Integer
        CurrentX = 0
        OldX = 0
    End Sub

    Private Sub CheckKeyboardUsed()
    End Sub
End Module
