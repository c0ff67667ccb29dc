''' <summary>
''' The values that the forms of a tool share: the project information that Save writes and Print
''' shows, the file being edited, the result summary, the print page, the view, and the origins of
''' the drawn plates.
''' </summary>
Public Module Globals
    Public Project_JobNo As String = ""
    Public Project_Revise As String = ""
    Public Project_Engineer As String = ""
    Public Project_Check As String = ""

    ' File_Save is the file that Save writes; Check_Save is 1 once it has a name.
    Public File_Save As String = ""
    Public Check_Save As Integer = 0

    ' check is 1 when a ratio of the last design run failed; temp_min and temp_max are its
    ' smallest and largest ratio.
    Public check As Integer = 0
    Public temp_min As String = ""
    Public temp_max As String = ""

    Public Print_Page As Integer = 0
    Public Check_View As Integer = 0

    Public Cleat_x As Single
    Public Cleat_y As Single
    Public Flange_x As Single
    Public Flange_y As Single
    Public Flange_z As Single
End Module
