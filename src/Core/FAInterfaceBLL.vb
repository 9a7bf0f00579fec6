Imports Cylaza.Mediware.CAS.Domain

Namespace Cylaza.Mediware.CAS.Core

    ''' <summary>
    ''' Reads and saves the sale and VAT account marking on PostgreSQL, through the connection string
    ''' named FAInterface in web.config. Values go in as parameters @p0, @p1, ... in the order given.
    ''' </summary>
    Public Class FAInterfaceBLL

        Private Function NewCommand(ByVal sql As String, ByVal con As NpgsqlConnection, ByVal ParamArray values() As Object) As NpgsqlCommand
            Dim cmd As New NpgsqlCommand(sql, con)
            For i As Integer = 0 To values.Length - 1
                ' Only Nothing becomes DBNull, and so NULL in the SQL. An empty string is not
                ' Nothing and is sent unchanged as text.
                cmd.Parameters.AddWithValue("p" & i, If(values(i), DBNull.Value))
            Next
            Return cmd
        End Function

        ''' <summary>
        ''' Returns a new, closed connection on each call. GetTable leaves opening to the data
        ''' adapter, and SaveTaxPharmacy opens it itself because it needs a transaction.
        ''' </summary>
        Private Function NewConnection() As NpgsqlConnection
            Return New NpgsqlConnection(ConfigurationManager.ConnectionStrings("FAInterface").ConnectionString)
        End Function

        ''' <summary>
        ''' Runs one query and returns its rows as a new table. When nothing matches, the table
        ''' still has the query's columns and no rows. The Using block disposes the connection even
        ''' if Fill throws.
        ''' </summary>
        Private Function GetTable(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
            Dim dt As New DataTable
            Using con As NpgsqlConnection = NewConnection()
                Using da As New NpgsqlDataAdapter(NewCommand(sql, con, values))
                    ' A data adapter opens a closed connection for the fill and closes it again
                    ' afterwards, so no explicit Open is needed here.
                    da.Fill(dt)
                End Using
            End Using
            Return dt
        End Function

        ''' <summary>
        ''' Each head office's posting setting: "Y" when its sales post tax-wise.
        ''' </summary>
        Public Function GetTaxOrStore() As DataTable
            ' Takes no parameters, so NewCommand adds none.
            Return GetTable("SELECT mh_code, pac_gst FROM head_office ORDER BY mh_code")
        End Function

        Public Function StoreVat(ByVal filter As String) As DataTable
            ' strpos(...) > 0 is a plain substring test and is case-sensitive, unlike
            ' GetAccountMaster. A filter of Nothing is sent as NULL, strpos then yields NULL, and
            ' no store is returned.
            Return GetTable("SELECT st_code, psc_desc FROM store WHERE strpos(psc_desc, @p0) > 0 ORDER BY psc_desc", filter)
        End Function

        Public Function GetAccountMaster(ByVal filter As String) As DataTable
            ' Lowering both sides makes the match case-insensitive. For example, "sal" finds both
            ' "Cash Sales" and "Sales Return".
            Return GetTable("SELECT nacc_code, cacc_desc FROM account_master WHERE strpos(lower(cacc_desc), lower(@p0)) > 0 ORDER BY cacc_desc", filter)
        End Function

        Public Function GetMarkingScreen(ByVal hoCode As String) As DataTable
            ' Returns no rows for a head office that has no head_office row, and callers must
            ' allow for that.
            Return GetTable("SELECT pac_gst FROM head_office WHERE mh_code = @p0", hoCode)
        End Function

        ''' <summary>
        ''' A row for each of the head office's item categories, with the store's accounts for it;
        ''' codes and descriptions are blank where none is set yet.
        ''' </summary>
        Public Function GetIteamMarking(ByVal hoCode As String, ByVal stCode As String) As DataTable
            ' The store test sits in the ON clause, not in WHERE, so a category with no marking
            ' row for that store is kept with NULL accounts instead of being dropped. The ::text
            ' cast is needed before coalesce with '', because '' cannot be read as an integer.
            ' hoCode binds to @p0 and stCode to @p1, even though @p1 comes first in the text.
            Return GetTable("SELECT c.mc_code, c.mcc_desc, " &
                "coalesce(m.nacc_codesales::text, '') AS nacc_codesales, acc_desc(m.nacc_codesales) AS nacc_descsale, " &
                "coalesce(m.nacc_codesalesdis::text, '') AS nacc_codesalesdis, acc_desc(m.nacc_codesalesdis) AS nacc_descsaledis, " &
                "coalesce(m.nacc_codesalesret::text, '') AS nacc_codesalesret, acc_desc(m.nacc_codesalesret) AS nacc_descsaleret, " &
                "coalesce(m.nacc_codesalesretdis::text, '') AS nacc_codesalesretdis, acc_desc(m.nacc_codesalesretdis) AS nacc_descsaleretdis " &
                "FROM item_category c LEFT JOIN item_sale_marking m " &
                "ON m.mh_code = c.mh_code AND m.mc_code = c.mc_code AND m.st_code = @p1 " &
                "WHERE c.mh_code = @p0 ORDER BY c.mc_code", hoCode, stCode)
        End Function

        ''' <summary>
        ''' A row for each of the head office's taxes, with the store's ten sale and return accounts
        ''' for it; codes and descriptions are blank where none is set yet.
        ''' </summary>
        Public Function GetSalesMarking(ByVal hoCode As String, ByVal stCode As String) As DataTable
            ' Follows the same LEFT JOIN and coalesce pattern as GetIteamMarking, over taxes
            ' instead of categories. The five sale accounts (CGST, SGST, cess, sales, discount)
            ' are followed by the five matching return accounts.
            Return GetTable("SELECT t.tx_code, t.txc_desc, " &
                "coalesce(m.nacc_codesalescgst::text, '') AS nacc_codesalescgst, acc_desc(m.nacc_codesalescgst) AS nacc_salecgst, " &
                "coalesce(m.nacc_codesalessgst::text, '') AS nacc_codesalessgst, acc_desc(m.nacc_codesalessgst) AS nacc_salesgst, " &
                "coalesce(m.nacc_codesalescess::text, '') AS nacc_codesalescess, acc_desc(m.nacc_codesalescess) AS nacc_salecess, " &
                "coalesce(m.nacc_codesales::text, '') AS nacc_codesales, acc_desc(m.nacc_codesales) AS nacc_sales, " &
                "coalesce(m.nacc_codesalesdis::text, '') AS nacc_codesalesdis, acc_desc(m.nacc_codesalesdis) AS nacc_salesdis, " &
                "coalesce(m.nacc_codesalesretcgst::text, '') AS nacc_codesalesretcgst, acc_desc(m.nacc_codesalesretcgst) AS nacc_salesretcgst, " &
                "coalesce(m.nacc_codesalesretsgst::text, '') AS nacc_codesalesretsgst, acc_desc(m.nacc_codesalesretsgst) AS nacc_salesretsgst, " &
                "coalesce(m.nacc_codesalesretcess::text, '') AS nacc_codesalesretcess, acc_desc(m.nacc_codesalesretcess) AS nacc_salesretcess, " &
                "coalesce(m.nacc_codesalesret::text, '') AS nacc_codesalesret, acc_desc(m.nacc_codesalesret) AS nacc_salesret, " &
                "coalesce(m.nacc_codesalesretdis::text, '') AS nacc_codesalesretdis, acc_desc(m.nacc_codesalesretdis) AS nacc_salesretdis " &
                "FROM tax t LEFT JOIN tax_sale_marking m " &
                "ON m.mh_code = t.mh_code AND m.tx_code = t.tx_code AND m.st_code = @p1 " &
                "WHERE t.mh_code = @p0 ORDER BY t.tx_code", hoCode, stCode)
        End Function

        ''' <summary>
        ''' Stores each row in place of what its head office, store and tax had, all in one
        ''' transaction. Returns False, with the cause in the log, when any row fails.
        ''' </summary>
        Public Function SaveTaxPharmacy(ByVal list As List(Of FLIteamSalePh)) As Boolean
            ' Any exception, whether on open, on a row or on commit, ends up in the Catch below,
            ' so callers only see True or False.
            Try
                Using con As NpgsqlConnection = NewConnection()
                    ' The connection must be open before BeginTransaction can be called.
                    con.Open()
                    ' Leaving this Using block without Commit rolls the transaction back. So one
                    ' failing row undoes every row already written in this call.
                    Using tran As NpgsqlTransaction = con.BeginTransaction()
                        ' An empty list runs no commands, commits nothing and still returns True.
                        For Each tx As FLIteamSalePh In list
                            ' The DELETE followed by the INSERT replaces the row for this head
                            ' office, store and tax, or creates it if it was missing. The
                            ' arguments must stay in @p0..@p13 order. Each account arrives as a
                            ' string and is CAST to integer, so "2004" stores 2004 and Nothing
                            ' stores NULL.
                            Using cmd As NpgsqlCommand = NewCommand(
                                "DELETE FROM tax_sale_marking WHERE mh_code = @p0 AND st_code = @p1 AND tx_code = @p2; " &
                                "INSERT INTO tax_sale_marking (mh_code, st_code, tx_code, user_code, " &
                                "nacc_codesalescgst, nacc_codesalessgst, nacc_codesalescess, nacc_codesales, nacc_codesalesdis, " &
                                "nacc_codesalesretcgst, nacc_codesalesretsgst, nacc_codesalesretcess, nacc_codesalesret, nacc_codesalesretdis) " &
                                "VALUES (@p0, @p1, @p2, @p3, CAST(@p4 AS integer), CAST(@p5 AS integer), CAST(@p6 AS integer), " &
                                "CAST(@p7 AS integer), CAST(@p8 AS integer), CAST(@p9 AS integer), CAST(@p10 AS integer), " &
                                "CAST(@p11 AS integer), CAST(@p12 AS integer), CAST(@p13 AS integer))", con,
                                tx.mh_code, tx.st_code, tx.tx_code, tx.user_code,
                                tx.Nacc_Codesalescgst, tx.NACC_CODESALESSGST, tx.Nacc_Codesalescess, tx.Nacc_Codesales, tx.Nacc_Codesalesdis,
                                tx.Nacc_Codesalesretcgst, tx.NACC_CODESALESRETSGST, tx.NACC_CODESALESRETCESS, tx.Nacc_Codesalesret, tx.Nacc_Codesalesretdis)
                                ' An exception here means the Commit below is never reached.
                                cmd.ExecuteNonQuery()
                            End Using
                        Next
                        ' Commits only after every row in the list has run.
                        tran.Commit()
                    End Using
                End Using
                ' Reached only after a successful commit.
                Return True
            Catch ex As Exception
                ' GenFunction is created only to write the log. The log line names the method and
                ' includes the exception's detail.
                Dim genFun As New GenFunction
                genFun.AddToLogFile("Method : SaveTaxPharmacy , Exception: " & ex.Message, ex)
                ' False is the caller's only sign that nothing in the list was saved.
                Return False
            End Try
        End Function

    End Class

End Namespace
