' Declares the OptionsSettings class, which currently has no members or behavior.
Imports MySql.Data.MySqlClient
Public Class OptionsSettings

End Class
