Imports melralin.solutions.swdbhelper

' The program's data path: dbHelper and SqlClient against the SQL Server stand-in, with the T-SQL the screens send.
Public Class DatabaseTests

    <Test>
    Public Sub ParameterizedInsertCountsItsRowAndReadsBackTypedValuesAndNulls()
        Dim stamp As New DateTime(2024, 3, 5, 14, 30, 15, 250)
        ' The text has a non-ASCII letter and single quotes, which pass through unchanged as
        ' parameters. @old binds DBNull.Value, so the column is written as SQL NULL.
        ' ExecuteNonQuery returns the affected row count, 1 for a single insert.
        Dim count As Integer = dbHelper.ExecuteNonQuery(gDBConnection1, CommandType.Text,
            "insert into audit_log (audit_id, screen_id, description, audit_date, old_value) values (@id, @screen, @text, @date, @old)",
            New SqlParameter("@id", 90001), New SqlParameter("@screen", 507), New SqlParameter("@text", "Größe 'quoted'"),
            New SqlParameter("@date", stamp), New SqlParameter("@old", DBNull.Value))
        ' The count comes back from dbHelper, so this checks that the helper passes the row count
        ' through.
        Assert.AreEqual(1, count)

        ' The row is read back by its literal key so each typed getter is compared with the value
        ' that was bound.
        Dim dr As SqlDataReader = dbHelper.ExecuteReader(gDBConnection1, CommandType.Text,
            "select screen_id, description, audit_date, old_value from audit_log where audit_id = 90001")
        ' Finally closes the reader even when an assertion throws, so later commands on
        ' gDBConnection1 do not meet a reader that is still open.
        Try
            Assert.IsTrue(dr.Read())
            Assert.AreEqual(507, dr.GetInt32(0))
            Assert.AreEqual("Größe 'quoted'", dr.GetString(1))
            ' The 250 ms in stamp make this equality cover sub-second precision as well as whole
            ' seconds.
            Assert.AreEqual(stamp, dr.GetDateTime(2))
            ' GetString or GetValue on the NULL column would not give the bound value, so NULL is
            ' tested with IsDBNull.
            Assert.IsTrue(dr.IsDBNull(3))
        Finally
            dr.Close()
        End Try
    End Sub

    <Test>
    Public Sub UpdateReportsEveryRowItChanged()
        For Each id As Integer In {90011, 90012}
            ' The ids are concatenated into the text because they are integers. Both rows start as
            ' 'X', so the update below really changes each one.
            dbHelper.ExecuteNonQuery(gDBConnection1, CommandType.Text, "insert into audit_log (audit_id, action_type) values (" & id & ", 'X')")
        Next
        ' The returned count covers both rows matched by the in-list, so the expected value is 2.
        Assert.AreEqual(2, dbHelper.ExecuteNonQuery(gDBConnection1, CommandType.Text,
            "update audit_log set action_type = 'M' where audit_id in (90011, 90012)"))
    End Sub

    <Test>
    Public Sub ErrorComesBackAsSqlExceptionAndTheConnectionGoesOn()
        ' Close is chained for the case where a reader does come back. On the expected path
        ' ExecuteReader throws SqlException before Close is reached.
        Assert.Throws(Of SqlException)(Sub() dbHelper.ExecuteReader(gDBConnection1, CommandType.Text, "select * from no_such_table").Close())
        ' After the failed statement the same connection must still answer. The count of 5 agrees
        ' with the five groups sorted in the outer-join test.
        Assert.AreEqual(5, CInt(Scalar("select count(*) from security")))
    End Sub

    <Test>
    Public Sub OldOuterJoinListsEveryGroupWithTheAssignedOnesMarked()
        ' Group 2 is linked to decision 90021, so exactly one group counts as assigned.
        dbHelper.ExecuteNonQuery(gDBConnection1, CommandType.Text, "insert into clinical_decisions_assign (decision_id, security_id) values (90021, 2)")
        ' ClinicalDecisionsAssign's query, as the screen builds it.
        Dim dr As SqlDataReader = dbHelper.ExecuteReader(gDBConnection1, CommandType.Text,
            "select a.security_id, a.name, b.decision_id from security a, clinical_decisions_assign b where b.decision_id = 90021 and a.security_id *= b.security_id order by 2")
        Dim assigned As New List(Of Integer), unassigned As New List(Of Integer)
        While dr.Read()
            ' With the old *= left outer join, the filter on b belongs to the join, so unmatched
            ' security rows still come back with decision_id NULL. That NULL sorts each row into a
            ' list.
            If dr.IsDBNull(2) Then unassigned.Add(dr.GetInt32(0)) Else assigned.Add(dr.GetInt32(0))
        End While
        dr.Close()
        CollectionAssert.AreEqual({2}, assigned)
        ' AreEquivalent ignores order, because the query sorts by name (order by 2), not by id.
        CollectionAssert.AreEquivalent({1, 3, 4, 5}, unassigned)
    End Sub

    <Test>
    Public Sub NumberGluedToTheNextKeywordAndCaseOfTextDoNotMatter()
        dbHelper.ExecuteNonQuery(gDBConnection1, CommandType.Text,
            "insert into image_areas_translations (image_id, image_areas_id, language_id, description) values (1, 90031, 2, 'Cuello')")
        ' ImageAreaTranslations builds "...image_areas_id=90031and language_id=2".
        Dim dr As SqlDataReader = dbHelper.ExecuteReader(gDBConnection1, CommandType.Text,
            "select language_id from image_areas_translations where image_areas_id=90031and language_id=2 and description = 'CUELLO'")
        ' A row comes back only if "90031and" is read as the number followed by the keyword and
        ' the comparison with 'CUELLO' ignores case.
        Assert.IsTrue(dr.Read())
        dr.Close()
    End Sub

End Class
