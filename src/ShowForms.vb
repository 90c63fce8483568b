Module ShowForms
    ''' <summary>
    ''' Main is empty, so calling it has no effect.
    ''' </summary>
    Public Sub main()
      
    End Sub
End Module
