''' <summary>
''' One bank account as Converter compares it: bank code, account number and account name.
''' </summary>
Friend Class BankAccountInfo

    ''' <summary>
    ''' Only the constructor writes these fields, so an instance keeps the values it was built with
    ''' for its whole life.
    ''' </summary>
    Private _BankZipCode As String
    Private _BankaccountNo As String
    Private _BankAccountName As String

    ''' <summary>
    ''' Takes the values exactly as given, with no trimming, validation or null check, so an empty
    ''' or null argument is stored and returned unchanged.
    ''' </summary>
    Friend Sub New(ByVal bankZipCode As String, ByVal bankaccountNo As String, ByVal bankAccountName As String)
        Me._BankZipCode = bankZipCode
        Me._BankaccountNo = bankaccountNo
        Me._BankAccountName = bankAccountName
    End Sub

    Friend ReadOnly Property BankZipCode As String
        Get
            Return Me._BankZipCode
        End Get
    End Property

    Friend ReadOnly Property BankaccountNo As String
        Get
            Return Me._BankaccountNo
        End Get
    End Property

    Friend ReadOnly Property BankAccountName As String
        Get
            Return Me._BankAccountName
        End Get
    End Property

End Class
