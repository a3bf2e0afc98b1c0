Public Partial Class rptRetirePayLiability

End Class
