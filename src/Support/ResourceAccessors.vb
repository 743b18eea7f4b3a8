Namespace Support
Module ResourceAccessors

    ''' <summary>
    ''' The program's hidden constants, read by offset out of the same embedded resource as
    ''' ResourceStrings. That resource is not part of this source, so no value can be given here.
    ''' </summary>
    Friend Class EmbeddedData
        Friend Shared Function ReadInt32(ByVal offset As Integer) As Integer
            Throw New NotSupportedException("The program's hidden constants are not part of this source (offset " & offset & ").")
        End Function
    End Class

    Friend Class ObjectArrayFactory
        Friend Shared Function CreateObjectArray(ByVal size As Integer) As Object()
            Return New Object(size - 1) {}
        End Function
    End Class

    Friend Class StringArrayFactory
        Friend Shared Function CreateStringArray(ByVal size As Integer) As String()
            Return New String(size - 1) {}
        End Function
    End Class

    ''' <summary>
    ''' The title object handed to MsgBox; Nothing gives MsgBox's default title.
    ''' </summary>
    Friend Class ObjectHolder
        Friend Shared Value As Object
    End Class

    ''' <summary>
    ''' The address LicenseChecker stores for a "none" entry; Nothing is skipped by IsPermittedComputer.
    ''' </summary>
    Friend Class StringHolder
        Friend Shared Value As String
    End Class

End Module
End Namespace
