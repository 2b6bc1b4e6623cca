''' <summary>
''' Holds shared counters that forms read, such as Form2 when it loads.
''' </summary>
Module Main_Vars

    ''' <summary>
    ''' Form2 treats 0 as having no record, and any value outside -1 through 2 as invalid.
    ''' </summary>
    Public angry As Integer = 0
    Public nice As Integer = 0
    Public impulse_resist As Integer = 0


End Module
