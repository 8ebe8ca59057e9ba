''' <summary>
''' Holds one program-wide Boolean flag, LiteProg, which starts as False.
''' </summary>
Module Full_Globals

    Public LiteProg As Boolean = False

End Module
