' The Blacklist window with entries of its own, kept in Whitelist.txt.
Public Class Whitelist
End Class
