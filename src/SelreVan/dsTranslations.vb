Partial Class dsTranslations
End Class
