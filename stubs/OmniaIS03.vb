' Stand-in for the maker's library OmniaIS03, which can't be had: only the module index that
' Globale names.
Namespace OmniaIS03

    Public Class Chiave
        Public Enum IndiceModulo
            Base
        End Enum
    End Class

End Namespace
