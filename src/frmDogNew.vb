''' <summary>
''' Asks for the name of a new dog. OK and Cancel close it through their DialogResult; the caller
''' creates the dog (an empty name gets the new-entry text in DogAddnew).
''' </summary>
Public Class frmDogNew
End Class
