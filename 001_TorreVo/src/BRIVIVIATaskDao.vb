' Declares BRIVIVIATaskDao as a class with no members of its own.
Imports Oracle.DataAccess.Client
Imports TorreVo.CCLUtilidades

Public Class BRIVIVIATaskDao
End Class
