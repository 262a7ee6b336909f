' Declares the PrintCommand class with an empty body and imports Newtonsoft.Json.
Imports Newtonsoft.Json

Public Class PrintCommand

End Class
