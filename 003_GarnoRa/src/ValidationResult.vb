Imports Infragistics.Win.UltraWinGrid
Imports Norvator.DataStreams

''' <summary>
''' Class for holding the result of validating a profile.
''' </summary>
Public Class ValidationResult
    ''' <summary>
    ''' Indicates whether the profile passed validation or not.
    ''' </summary>
    Public IsValid As Boolean = True
    ''' <summary>
    ''' Holds a summary of the first problem encountered with the 
    ''' profile, or failure message.
    ''' </summary>
    Public Message As String = ""
End Class
