Namespace Cylaza.Mediware.CAS.Domain

    ''' <summary>
    ''' One tax's sale and return accounts for a store, as the marking page saves them. An account
    ''' left at Nothing is stored as no account.
    ''' </summary>
    Public Class FLIteamSalePh
        Public Property mh_code As String
        Public Property st_code As String
        Public Property tx_code As String
        Public Property user_code As String
        Public Property Nacc_Codesalescgst As String
        Public Property NACC_CODESALESSGST As String
        Public Property Nacc_Codesalescess As String
        Public Property Nacc_Codesales As String
        Public Property Nacc_Codesalesdis As String
        Public Property Nacc_Codesalesretcgst As String
        Public Property NACC_CODESALESRETSGST As String
        Public Property NACC_CODESALESRETCESS As String
        Public Property Nacc_Codesalesret As String
        Public Property Nacc_Codesalesretdis As String
    End Class

End Namespace
