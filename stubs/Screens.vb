' Replacements for the maker's screen and staff classes cls画面.mcls画面 and clsTANTO.mclsTANTO,
' which can't be had; the program only creates them.
Namespace cls画面
    Public Class mcls画面
    End Class
End Namespace

Namespace clsTANTO
    Public Class mclsTANTO
    End Class
End Namespace
