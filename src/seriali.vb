Module seriali

    ''' <summary>
    ''' Called after each valid 14-character QID reply. It makes the serial read from the inverter
    ''' the program's SerialNumber and, for a serial listed in SerCat, takes the owner, the cloud
    ''' page and the Viator display units from the same index of SerOwn, SerCld and SerVtr.
    ''' </summary>
    Public Sub COCOMERO3()
        SerialNumber = SerialNumberPRE
        For I = 0 To SerCat.Length - 1
            If SerCat(I) = SerialNumber Then
                UserTribu = 1
                InverterOwner = SerOwn(I)
                InverterCloud = SerCld(I)
                ViatorDisplayUtenteAbilitato = SerVtr(I)
                Exit For
            End If
        Next
        PassatoPerCocomero3 = True
    End Sub

End Module
