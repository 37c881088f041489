''' <summary>
''' Holds the registration state in l2, which Form10_Load reads. Nothing in the program changes it.
''' </summary>
Public Class main1

End Class
