Module Functions_CaricaSalva

    ''' <summary>
    ''' Echoes one line read from the saved file into the SS1 log of the Carica* readers, with the
    ''' same HTML line break that ChrBR gives the lines the saving routine writes.
    ''' </summary>
    Public Function AdicionaSS1(ByVal Valore As Object) As String
        Return ChrBR(Valore)
    End Function

End Module
