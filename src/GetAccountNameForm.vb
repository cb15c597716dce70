''' <summary>
''' Form shown when the login form's Info button is clicked.
''' </summary>
Public Class GetAccountNameForm
End Class
