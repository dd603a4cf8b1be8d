' Stand-in for the handheld's scanner library (namespaces Symbol.Barcode and Symbol): the read
' that the Barcode stand-in raises, and the enums that the program's designer code casts to.

Namespace Symbol.Barcode

    Public Class ReaderData
        Public ReadOnly Result As Symbol.Results
        Public ReadOnly Text As String

        Public Sub New(ByVal result As Symbol.Results, ByVal text As String)
            Me.Result = result
            Me.Text = text
        End Sub
    End Class

    Public Class I2OF5
        Public Enum CheckDigitSchemes
            [Default] = 0
        End Enum
    End Class

    Public Class MSI
        Public Enum CheckDigitCounts
            [Default] = 0
        End Enum

        Public Enum CheckDigitSchemes
            [Default] = 0
        End Enum
    End Class

    Public Class UPC
        Public Enum Preambles
            [Default] = 0
        End Enum
    End Class

End Namespace

Namespace Symbol

    Public Enum Results
        SUCCESS = 0
    End Enum

End Namespace
