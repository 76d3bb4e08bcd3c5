''' <summary>
''' Holds two mutable Integer fields shared across the whole assembly.
''' </summary>
Module Mdl_Pg_Init
    Friend IntPub_ProgramSerialNo As Integer = 56497123
    Friend IntPub_ProgramSerialNoDummy As Integer = 56469564                            ' 2017/2/17 add
    
End Module
