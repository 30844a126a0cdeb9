' The screens' button colours, one for each kind of button.
Module colors
    Public cmd_save As Color = Color.LightGreen
    Public cmd_edit As Color = Color.LightSkyBlue
    Public cmd_delete As Color = Color.LightCoral
    Public cmd_clear As Color = Color.Khaki
    Public cmd_close As Color = Color.Silver
    Public cmd_search As Color = Color.PaleTurquoise
    Public cmd_print As Color = Color.Plum
End Module
