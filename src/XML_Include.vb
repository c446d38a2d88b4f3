''' <summary>
''' Holds one public AS_Root instance that any code in the program can reach.
''' </summary>
Module XML_Include
    Public RCJXML As New AS_Root()
End Module
