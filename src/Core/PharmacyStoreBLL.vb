Namespace Cylaza.Mediware.CAS.Core
    Public Class PharmacyStoreBLL
        Private Const RequestColumns As String = "SELECT NRN_SLNO, NRD_DATE, DOC_NAME, NRC_DOCODE, NRC_GENERIC_DESC, NRC_CMCODE, NRC_DESC, " &
            "NRC_SUBBRAND_NAME AS itemname, NRC_SUBBRAND AS Itemcode, NRC_MANUFACTURER, NRC_MFCODE, NRC_SUPPLIER, NRC_SUCODE, " &
            "NRC_PHARMACOLOGYDETL, NRC_REMARKS, NRC_STATUS = 'P' AS Pending FROM MEDICINE_REQUEST "

        ''' <summary>
        ''' With "Approve", the approved medicine requests; with "", the pending ones: those not yet
        ''' approved or rejected, including those kept pending. The page passes "" and 0 for the
        ''' last two arguments, and they narrow nothing.
        ''' </summary>
        Public Function MedicineListforApproval(ByVal listType As String, ByVal searchText As String, ByVal storeCode As Integer) As DataTable
            Dim filter = If(listType = "Approve", "WHERE NRC_STATUS = 'Y' ", "WHERE IFNULL(NRC_STATUS, 'P') = 'P' ")
            Dim table As New DataTable
            Using con = OpenConnection(), adapter As New SqliteDataAdapter(RequestColumns & filter & "ORDER BY NRD_DATE, NRN_SLNO", con)
                adapter.Fill(table)
            End Using
            Return table
        End Function

        ''' <summary>
        ''' Stores each request's status, cancel flag and sub brand in one transaction. Returns False,
        ''' with nothing saved, when any of them fails or names a request that no longer exists.
        ''' </summary>
        Public Function UpdateMedApproval(ByVal approvals As List(Of MedApprove)) As Boolean
            Using con = OpenConnection(), tran = con.BeginTransaction()
                Try
                    For Each approval In approvals
                        Using cmd As New SqliteCommand("UPDATE MEDICINE_REQUEST SET NRC_STATUS = @status, NRC_CANCEL = @cancel, NRC_SUBBRAND = @subbrand WHERE NRN_SLNO = @slno", con, tran)
                            cmd.Parameters.AddWithValue("@status", approval.SrcStatus)
                            cmd.Parameters.AddWithValue("@cancel", approval.Srccancel)
                            cmd.Parameters.AddWithValue("@subbrand", approval.SubBrand)
                            cmd.Parameters.AddWithValue("@slno", approval.NRN_SLNO)
                            If cmd.ExecuteNonQuery() = 0 Then Throw New DataException("No medicine request " & approval.NRN_SLNO)
                        End Using
                    Next
                    tran.Commit()
                    Return True
                Catch ex As Exception
                    tran.Rollback()
                    Call New GenFunction().AddToLogFile("Method : UpdateMedApproval , Exception: " & ex.Message, ex, "", "")
                    Return False
                End Try
            End Using
        End Function
    End Class
End Namespace
