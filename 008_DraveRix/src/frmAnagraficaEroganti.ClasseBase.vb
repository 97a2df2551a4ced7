Imports FeniceUCCore

Partial Public Class frmAnagraficaEroganti
    Inherits Form


End Class
