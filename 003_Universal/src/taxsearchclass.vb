''' <summary>
''' The tax report forms' data class. Those forms create one but run their own queries, so it
''' holds no members.
''' </summary>
Public Class taxsearchclass
End Class
