Imports System.Data.Odbc


Namespace My

    Partial Friend Class MyApplication


    End Class


End Namespace
