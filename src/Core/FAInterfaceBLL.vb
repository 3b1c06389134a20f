Namespace Cylaza.Mediware.CAS.Core
    ''' <summary>
    ''' Reads and writes the stores' ledger account marking in PostgreSQL, through the connection string
    ''' "FAInterface" of web.config.
    ''' </summary>
    Public Class FAInterfaceBLL
        ''' <summary>The ten account columns of a tax marking, in the order SaveItemTax passes their values.</summary>
        Private Shared ReadOnly TaxAccounts As String() = {
            "nacc_codepurchase", "nacc_codepurchasecgst", "nacc_codepurchasesgst", "nacc_codepurchaseigst", "nacc_codepurchasecess",
            "nacc_codepurchaseret", "nacc_codepurchaseretcgst", "nacc_codepurchaseretsgst", "nacc_codepurchaseretigst", "nacc_codepurchaseretcess"}

        ''' <summary>Every store for "", else the store with that code.</summary>
        Public Function GetStoreMaster(ByVal stCode As String) As DataTable
            Return Query("SELECT st_code, psc_desc, psc_purchasetaxbased, psc_ptaxseperation FROM store_master " &
                         "WHERE @p0 = '' OR st_code = @p0 ORDER BY psc_desc", stCode)
        End Function

        ''' <summary>The accounts whose description contains the filter, whatever its case.</summary>
        Public Function GetAccountMaster(ByVal filter As String) As DataTable
            Return Query("SELECT nacc_code, cacc_desc FROM account_master " &
                         "WHERE strpos(lower(cacc_desc), lower(@p0)) > 0 ORDER BY cacc_desc", filter)
        End Function

        ''' <summary>Every item category with the accounts that the store marks for it under the head office.</summary>
        Public Function GetSaleAndTaxMarking(ByVal hoCode As String, ByVal stCode As String) As DataTable
            Return Query("SELECT c.mc_code, c.mcc_desc, m.st_acc, COALESCE(a.cacc_desc, '') AS st_acc_desc, " &
                         "m.stn_retac, COALESCE(r.cacc_desc, '') AS stn_retac_desc FROM item_category c " &
                         "LEFT JOIN store_category_marking m ON m.mc_code = c.mc_code AND m.mh_code = @p0 AND m.st_code = @p1 " &
                         "LEFT JOIN account_master a ON a.nacc_code = m.st_acc " &
                         "LEFT JOIN account_master r ON r.nacc_code = m.stn_retac ORDER BY c.mc_code", hoCode, stCode)
        End Function

        ''' <summary>
        ''' Every tax with the ten accounts that the store marks for it under the head office, each beside its
        ''' description: nacc_codepurchaseretcgst beside returncgst_desc, and so on.
        ''' </summary>
        Public Function GetTaxMarking(ByVal hoCode As String, ByVal stCode As String) As DataTable
            Dim columns As New StringBuilder("t.tx_code, t.txc_desc")
            Dim joins As New StringBuilder
            For i As Integer = 0 To TaxAccounts.Length - 1
                Dim desc As String = TaxAccounts(i).Substring("nacc_code".Length).Replace("purchaseret", "return") & "_desc"
                columns.AppendFormat(", m.{0}, COALESCE(a{1}.cacc_desc, '') AS {2}", TaxAccounts(i), i, desc)
                joins.AppendFormat(" LEFT JOIN account_master a{0} ON a{0}.nacc_code = m.{1}", i, TaxAccounts(i))
            Next
            Return Query("SELECT " & columns.ToString() & " FROM tax_master t " &
                         "LEFT JOIN store_tax_marking m ON m.tx_code = t.tx_code AND m.mh_code = @p0 AND m.st_code = @p1" &
                         joins.ToString() & " ORDER BY t.tx_code", hoCode, stCode)
        End Function

        ''' <summary>Inserts or updates each category's marking in one transaction; False when the database refused.</summary>
        Public Function SaveStoremark(ByVal items As List(Of Domain.FIPurchaseTax)) As Boolean
            Return Save("INSERT INTO store_category_marking (mh_code, st_code, mc_code, st_name, st_acc, stn_retac) " &
                        "VALUES (@p0, @p1, @p2, @p3, @p4, @p5) ON CONFLICT (mh_code, st_code, mc_code) DO UPDATE " &
                        "SET st_name = EXCLUDED.st_name, st_acc = EXCLUDED.st_acc, stn_retac = EXCLUDED.stn_retac",
                        items.Select(Function(i) New Object() {i.mh_code, i.st_code, i.mc_code, i.st_name, i.st_acc, i.stn_retac}))
        End Function

        ''' <summary>Inserts or updates each tax's marking in one transaction; False when the database refused.</summary>
        Public Function SaveItemTax(ByVal items As List(Of Domain.FLTaxMarking)) As Boolean
            Dim values As String = String.Join(", ", Enumerable.Range(0, TaxAccounts.Length + 4).Select(Function(i) "@p" & i))
            Dim updates As String = String.Join(", ", TaxAccounts.Select(Function(c) c & " = EXCLUDED." & c))
            Return Save("INSERT INTO store_tax_marking (mh_code, st_code, tx_code, txc_desc, " & String.Join(", ", TaxAccounts) & ") " &
                        "VALUES (" & values & ") ON CONFLICT (mh_code, st_code, tx_code) DO UPDATE SET txc_desc = EXCLUDED.txc_desc, " & updates,
                        items.Select(Function(t) New Object() {t.mh_code, t.st_code, t.TX_CODE, t.TXC_DESC,
                            t.NACC_CODEPURCHASE, t.NACC_CODEPURCHASECGST, t.NACC_CODEPURCHASESGST, t.NACC_CODEPURCHASEIGST, t.NACC_CODEPURCHASECESS,
                            t.NACC_CODEPURCHASERET, t.NACC_CODEPURCHASERETCGST, t.NACC_CODEPURCHASERETSGST, t.NACC_CODEPURCHASERETIGST, t.NACC_CODEPURCHASERETCESS}))
        End Function

        Private Shared Function Connect() As NpgsqlConnection
            Return New NpgsqlConnection(ConfigurationManager.ConnectionStrings("FAInterface").ConnectionString)
        End Function

        ''' <summary>Binds the values to @p0, @p1, … in order; Nothing goes in as NULL.</summary>
        Private Shared Sub Bind(ByVal cmd As NpgsqlCommand, ByVal values As Object())
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("p" & i, If(values(i), DBNull.Value))
            Next
        End Sub

        Private Shared Function Query(ByVal sql As String, ByVal ParamArray values As Object()) As DataTable
            Dim dt As New DataTable
            Using conn As NpgsqlConnection = Connect(), adapter As New NpgsqlDataAdapter(sql, conn)
                Bind(adapter.SelectCommand, values)
                adapter.Fill(dt)
            End Using
            Return dt
        End Function

        Private Shared Function Save(ByVal sql As String, ByVal rows As IEnumerable(Of Object())) As Boolean
            Using conn As NpgsqlConnection = Connect()
                conn.Open()
                Using tran As NpgsqlTransaction = conn.BeginTransaction()
                    Try
                        For Each values As Object() In rows
                            Using cmd As New NpgsqlCommand(sql, conn, tran)
                                Bind(cmd, values)
                                cmd.ExecuteNonQuery()
                            End Using
                        Next
                        tran.Commit()
                        Return True
                    Catch ex As PostgresException
                        ' Leaving the Using block without a commit rolls the whole list back.
                        Call New GenFunction().AddToLogFile("FAInterfaceBLL: save refused: " & ex.Message, ex, "", "")
                        Return False
                    End Try
                End Using
            End Using
        End Function
    End Class
End Namespace
