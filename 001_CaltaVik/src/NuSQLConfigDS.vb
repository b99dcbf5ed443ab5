Partial Class NuSQLConfigDS
End Class
