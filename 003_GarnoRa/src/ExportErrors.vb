Partial Class ExportErrors
End Class
