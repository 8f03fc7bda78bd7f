' Contract for an object with an Index that can save and load its data.
Namespace TordaFen
Public Interface IPanelName
    Property Index As Integer
    Sub DataSave()
    Sub DataLoad()
End Interface
End Namespace
