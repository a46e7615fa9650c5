' Stand-in for the maker's library IS_MideVanBase, which can't be had: only the restart that Main
' calls.
Namespace IS_MideVanBase.MideVan

    Public Class App
        ''' <summary>
        ''' Starts the program's executable again and tells whether that worked.
        ''' </summary>
        Public Shared Function AvviaNuovaIstanza() As Boolean
            Try
                Return Process.Start(Reflection.Assembly.GetEntryAssembly().Location) IsNot Nothing
            Catch ex As Exception
                Return False
            End Try
        End Function
    End Class

End Namespace
