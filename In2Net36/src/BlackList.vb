''' <summary>
''' Lists My.Settings.BlackList, the addresses to be warned about: Form7 adds the address of the
''' active tab's page, and frmPrivateBrowser asks before staying on a page whose address contains
''' an entry. Add puts the text typed in the box on the list and Remove takes the selected entry
''' off.
''' Add, Remove and the layout are PopUp's.
''' </summary>
Public Class BlackList
    Inherits PopUp

    Public Sub New()
        Text = "Black list - In2Net 4"
        Label1.Text = "Address or part of it:"
    End Sub

    Protected Overrides ReadOnly Property Entries() As Specialized.StringCollection
        Get
            Return My.Settings.BlackList
        End Get
    End Property
End Class
