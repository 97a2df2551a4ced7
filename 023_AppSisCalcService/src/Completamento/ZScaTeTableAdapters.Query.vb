' The commands and queries of the ZScaTe TableAdapters that the program calls and that no designer piece holds,
' written from the calls and the SQL of the program.
Option Strict Off
Option Explicit On

Namespace ZScaTeTableAdapters



End Namespace
