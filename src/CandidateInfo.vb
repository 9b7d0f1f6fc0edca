''' <summary>
''' Joins the designer's Partial Class; VB needs Partial on only one part.
''' </summary>
Class CandidateInfo

End Class
