''' <summary>
''' Module 1 im Project PDDC (PaperDataDiscCreator)
''' </summary>
Module Module1
    ''' <summary>
    ''' Const values are compiled into each place that uses them, so changing one needs a rebuild.
    ''' </summary>
    Public Const SchwarzTiefTon As Integer = 30
    Public Const SchwarzHochTon As Integer = 225
End Module
