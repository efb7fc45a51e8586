' Empty class that holds no state and defines no members.
Namespace Utility
Public Class AutoCompletamento

End Class
End Namespace
