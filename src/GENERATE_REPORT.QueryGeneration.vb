Partial Public Class GENERATE_REPORT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds one SQL SELECT for the report named by REPORTID from its rows in REPORT_CONFIGREPORT,
    ''' then stores it in Report_ConfigQuery. Each config row yields one detail-column expression in
    ''' QUERYARRAY and one matching totals-row expression in QUERYARRAY1. Join, ORDER BY and GROUP
    ''' BY parts are gathered in separate lists and joined together at the end. Any exception stops
    ''' the run with a message box, and the query is not saved. Causes include an empty config, a
    ''' NULL text column or a repeated ORDERBY/GROUPBY position.
    ''' </summary>
    Sub LOADDATA()
        Dim LEFTARRAY As ArrayList
        Dim SelectQrystr As String
        Dim ORDERBYARRAY As SortedList
        Dim GROUPBYARRAY As SortedList
        Dim SPQRYARRAY As SortedList
        Dim Query, Query1, MAINQUERY, TOTALQUERY, NOOFDECIMAL, COLUMNTYPE, REPLACECHAR, TOTALFIELD, GROUPSTR As String
        Dim CONDITIONSTR, FINALQUERY, DATEFORMAT, PREFIX, SUFFIX, FOODERTEXT As String
        Dim LTABLENAME, LTABLENAME1, LTABLENAME2, LTABLENAME3, LTABLENAME4 As String
        Dim LEFTJOINTABLE As String
        ' QUERYARRAY and QUERYARRAY1 are filled in step, one entry per config row, so the detail
        ' SELECT and the totals SELECT can be joined by UNION ALL column for column.
        Dim QUERYARRAY, QUERYARRAY1 As ArrayList
        ' SELECTARRAY holds the bare or aggregated field behind each non-formula column, in row
        ' order. Formula placeholders "(n)" index into it, so its order decides what a formula
        ' refers to.
        Dim SELECTARRAY, SELECTARRAY1 As ArrayList
        ' Counts the columns flagged TOTAL; any non-zero count switches the final query to the
        ' detail-plus-totals UNION ALL form.
        Dim nocols As Integer
        Dim CURFIELD As String
        Try
            LEFTARRAY = New ArrayList
            QUERYARRAY = New ArrayList
            SELECTARRAY = New ArrayList
            SELECTARRAY1 = New ArrayList
            ' These lists are keyed by the numeric ORDERBY/GROUPBY position, so GetByIndex later
            ' returns fields in the configured order. SortedList.Add throws on a repeated key, so
            ' two columns with the same position abort the run.
            ORDERBYARRAY = New SortedList
            GROUPBYARRAY = New SortedList
            QUERYARRAY1 = New ArrayList
            CURFIELD = "" : PREFIX = "" : SUFFIX = "" : nocols = 0 : REPLACECHAR = "" : NOOFDECIMAL = "" : COLUMNTYPE = "" : DATEFORMAT = "" : FOODERTEXT = ""
            LTABLENAME = "" : LTABLENAME1 = "" : LTABLENAME2 = "" : LTABLENAME3 = "" : LTABLENAME4 = ""
            SPQRYARRAY = New SortedList
            ' DT is declared outside this method. Rows come back ordered by RNO, which fixes the
            ' column order of the generated SELECT. RemoveChar is the only column wrapped in
            ' ISNULL, so a NULL in the other text columns makes the later String assignments
            ' throw.
            DT = General_Class.Get_Datatable("SELECT id,RNO,TABLENAME,FIELDNAME,MTABLE,RFIELD,SFIELD,MTABLE1,RFIELD1,SFIELD1,MTABLE2,RFIELD2,SFIELD2,MTABLE3,RFIELD3,SFIELD3,HEADERTEXT,AGGREGATE,GROUPBY,ORDERBY,ISNull(RemoveChar,0) As RemoveChar,PREFIX,SUFFIX,TOTAL,REPLACECHAR,COLUMNTYPE,NOOFDECIMAL,DATEFORMAT,FOODERTEXT,FORMULA,FORMULATYPE,FORMULAEXPRESSION,SPECIALFIELD,RepairTotal FROM REPORT_CONFIGREPORT WHERE REPORTID='" & Replace(REPORTID, "'", "''") & "' ORDER BY RNO")
            ' The first row's TABLENAME is the FROM table for the whole report. Its alias is that
            ' name plus the first row's RNO, passed through REMOVESPACE. Every column without an
            ' MTABLE is read through this one alias, whatever its own TABLENAME says.
            Dim LEFTTABLENAME As String = REMOVESPACE(DT.Rows(0).Item("TABLENAME") & DT.Rows(0).Item("RNO"))
            Dim MAINTABLE As String = DT.Rows(0).Item("TABLENAME")
            For k = 0 To DT.Rows.Count - 1
                Dim spqry As String = ""
                Dim SPORIGINALFIELD As String = "''"
                ' Default source expression is the main alias plus FIELDNAME; columns that join
                ' other tables overwrite it with the last joined table's field.
                CURFIELD = LEFTTABLENAME & "." & DT.Rows(k).Item("FIELDNAME")
                Dim CURID As String = DT.Rows(k).Item("id")
                FOODERTEXT = DT.Rows(k).Item("FOODERTEXT")
                PREFIX = DT.Rows(k).Item("PREFIX")
                SUFFIX = DT.Rows(k).Item("SUFFIX")
                ' SPECIALFIELD is an optional SQL template in which #field# marks where the
                ' column's field is inserted. The character আ is turned back into a single quote
                ' here, the reverse of what is done to the final query before saving.
                spqry = DT.Rows(k).Item("SPECIALFIELD")
                spqry = spqry.Replace("আ", "'")
                ' In the form "display~total", the part before ~ drives the detail column and the
                ' part after becomes the totals expression. Without a ~, the totals template stays
                ' "''", an empty string literal. Only the first two ~-separated pieces are used.
                If spqry.Contains("~") = True Then
                    Dim parts As String() = spqry.Split("~")
                    SPORIGINALFIELD = parts(1)
                    spqry = parts(0)
                End If
                ' Prefix and suffix become SQL string literals joined with +. For example, PREFIX
                ' "Rs" gives "'Rs'+" and SUFFIX "/-" gives "+'/-'", wrapped around the REPLACE
                ' text of the column.
                If PREFIX <> "" Then PREFIX = "'" & PREFIX & "'+"
                If SUFFIX <> "" Then SUFFIX = "+'" & SUFFIX & "'"
                ' Scale for numeric conversions: NOOFDECIMAL 2 gives "Decimal (15,2)". A blank or
                ' non-numeric value becomes 0 through Val, giving "Decimal (15,0)".
                NOOFDECIMAL = "Decimal (15," & Val(DT.Rows(k).Item("NOOFDECIMAL")) & ")"
                COLUMNTYPE = DT.Rows(k).Item("COLUMNTYPE")
                REPLACECHAR = DT.Rows(k).Item(("REPLACECHAR"))
                ' REPLACECHAR becomes the last two arguments of the SQL REPLACE wrapped around the
                ' column. "a?b" gives "'a','b'", replacing a by b, while "," gives "',',''",
                ' removing commas. Only the first two ?-separated pieces are used.
                If REPLACECHAR.Contains("?") Then
                    REPLACECHAR = "'" & REPLACECHAR.Split("?")(0) & "','" & REPLACECHAR.Split("?")(1) & "'"
                Else
                    REPLACECHAR = "'" & REPLACECHAR & "'" & ",''"
                End If
                ' DATEFORMAT is recomputed only for DATE columns and otherwise keeps its last
                ' value. The number in parentheses becomes the CONVERT style argument, so a stored
                ' value ending in "(103)" gives ",103".
                If COLUMNTYPE = "DATE" Then
                    Try
                        Dim DATEDATA As String = DT.Rows(k).Item("DATEFORMAT").ToString
                        ' The Substring starts at "(" and stops just before ")", giving "(103";
                        ' the Replace then drops the parenthesis. Substring throws when "(" is
                        ' missing, when ")" is missing, or when ")" comes first, so the catch
                        ' falls back to style 3.
                        DATEFORMAT = DATEDATA.Substring(DATEDATA.IndexOf("("), DATEDATA.IndexOf(")") - DATEDATA.IndexOf("("))
                        DATEFORMAT = "," & DATEFORMAT.Replace("(", "").Replace(")", "")
                    Catch ex As Exception
                        DATEFORMAT = ",3"
                    End Try
                End If
                ' A blank MTABLE means the field is read from the main table alias; otherwise the
                ' Else branch builds a LEFT JOIN chain for this column.
                If DT.Rows(k).Item("MTABLE") = "" Then
                    Dim formulafound As Boolean = False
                    ' Formula columns are tagged "[NUMBERk]" or "[TEXTk]", where k is the config
                    ' row index. The tag is stripped and the "(n)" placeholders are expanded only
                    ' after all rows are read, since they point at SELECTARRAY entries of other
                    ' columns. Formula rows add nothing to SELECTARRAY but still take part in
                    ' ORDERBY and GROUPBY below.
                    If DT.Rows(k).Item("FORMULA") = True Then
                        If DT.Rows(k).Item("FORMULATYPE") = "NUMBER" Then
                            QUERYARRAY.Add("[" & "NUMBER" & k & "]" & DT.Rows(k).Item("FORMULAEXPRESSION") & " AS " & DT.Rows(k).Item("HEADERTEXT"))
                            QUERYARRAY1.Add("[" & "NUMBER" & k & "]" & DT.Rows(k).Item("FORMULAEXPRESSION") & " AS " & DT.Rows(k).Item("HEADERTEXT"))
                            ' SPQRYARRAY is keyed by HEADERTEXT, so two formula columns with the
                            ' same header make Add throw and abort the run.
                            SPQRYARRAY.Add(DT.Rows(k).Item("HEADERTEXT"), NOOFDECIMAL & "@" & REPLACECHAR)
                        Else
                            QUERYARRAY.Add("[" & "TEXT" & k & "]" & DT.Rows(k).Item("FORMULAEXPRESSION") & " AS " & DT.Rows(k).Item("HEADERTEXT"))
                            ' A TEXT formula shows an empty string in the totals row. A NUMBER
                            ' formula keeps its tagged expression so the totals loop can rebuild
                            ' it over sums.
                            QUERYARRAY1.Add("'' AS " & DT.Rows(k).Item("HEADERTEXT"))
                            SPQRYARRAY.Add(DT.Rows(k).Item("HEADERTEXT"), NOOFDECIMAL & "@" & REPLACECHAR)
                        End If
                        formulafound = True
                    End If
                    If formulafound = False Then
                        ' When AGGREGATE names a function such as SUM or MAX, it is applied to the
                        ' field, and SELECTARRAY records the aggregate call. Formulas that refer
                        ' to this column therefore use the aggregated value.
                        If DT.Rows(k).Item("AGGREGATE") <> "" Then
                            Dim FIELD As String = ""
                            If COLUMNTYPE = "TEXT" Then
                                If spqry.Contains("#field#") = True Then
                                    FIELD = spqry.Replace("#field#", CURFIELD)
                                Else : FIELD = CURFIELD
                                End If
                                ' For example, AGGREGATE "MAX", field INV1.NAME and REPLACECHAR
                                ' "-?/" with no prefix give
                                ' "REPLACE(CONVERT(NVARCHAR(256),MAX(INV1.NAME)),'-','/') AS
                                ' header".
                                QUERYARRAY.Add(PREFIX & "REPLACE(CONVERT(NVARCHAR(256)," & DT.Rows(k).Item("AGGREGATE") & "(" & FIELD & "))," & REPLACECHAR & ")" & SUFFIX & " AS " & DT.Rows(k).Item("HEADERTEXT"))
                            ElseIf COLUMNTYPE = "NUMBER" Then
                                ' For a NUMBER aggregate, a template receives only the bare field,
                                ' so it must apply any aggregate and decimal conversion itself.
                                ' Its $ markers are left in place here.
                                If spqry.Contains("#field#") = True Then
                                    FIELD = spqry.Replace("#field#", CURFIELD)
                                Else : FIELD = "CONVERT(" & NOOFDECIMAL & "," & DT.Rows(k).Item("AGGREGATE") & "(" & CURFIELD & "))"
                                End If
                                QUERYARRAY.Add(PREFIX & " REPLACE (CONVERT(NVARCHAR(256)," & FIELD & ")," & REPLACECHAR & ")" & SUFFIX & " AS " & DT.Rows(k).Item("HEADERTEXT"))

                            ElseIf COLUMNTYPE = "DATE" Then
                                ' Without a template, the aggregate runs before CONVERT, so the
                                ' date style formats the aggregated value. A template again
                                ' receives the raw field.
                                If spqry.Contains("#field#") = True Then
                                    FIELD = spqry.Replace("#field#", CURFIELD)
                                Else : FIELD = "CONVERT(NVARCHAR(256)," & DT.Rows(k).Item("AGGREGATE") & "(" & CURFIELD & ")" & DATEFORMAT & ")"
                                End If
                                QUERYARRAY.Add(PREFIX & " REPLACE (" & FIELD & "," & REPLACECHAR & ")" & SUFFIX & " AS " & DT.Rows(k).Item("HEADERTEXT"))
                            End If
                            SELECTARRAY.Add(DT.Rows(k).Item("AGGREGATE") & "(" & CURFIELD & ")")
                        Else
                            ' Non-aggregated columns record the plain field in SELECTARRAY.
                            Dim FIELD As String = ""
                            If COLUMNTYPE = "TEXT" Then
                                If spqry.Contains("#field#") = True Then
                                    FIELD = spqry.Replace("#field#", CURFIELD)
                                Else : FIELD = CURFIELD
                                End If
                                QUERYARRAY.Add(PREFIX & "REPLACE(CONVERT(NVARCHAR(256)," & FIELD & ")," & REPLACECHAR & ")" & SUFFIX & " AS " & DT.Rows(k).Item("HEADERTEXT"))
                            ElseIf COLUMNTYPE = "NUMBER" Then
                                ' For a plain NUMBER column, the template result is converted to
                                ' the decimal scale and every $ is dropped, keeping the text
                                ' between the markers. The totals branch cuts that marked text out
                                ' instead. For example, "A$B$C" becomes "ABC" here but "AC" in the
                                ' totals subquery.
                                If spqry.Contains("#field#") = True Then
                                    FIELD = "CONVERT(" & NOOFDECIMAL & "," & spqry.Replace("#field#", CURFIELD) & ")"
                                    FIELD = FIELD.Replace("$", "")
                                Else : FIELD = " Convert(" & NOOFDECIMAL & ", " & CURFIELD & ") "
                                End If
                                QUERYARRAY.Add(PREFIX & " REPLACE (CONVERT(NVARCHAR(256)," & FIELD & ")," & REPLACECHAR & ")" & SUFFIX & " AS " & DT.Rows(k).Item("HEADERTEXT"))
                            ElseIf COLUMNTYPE = "DATE" Then
                                ' Here the template receives the raw field, and the date style is
                                ' applied only when no template is given.
                                If spqry.Contains("#field#") = True Then
                                    FIELD = spqry.Replace("#field#", CURFIELD)
                                Else : FIELD = "CONVERT(NVARCHAR(256)," & CURFIELD & DATEFORMAT & ")"
                                End If
                                QUERYARRAY.Add(PREFIX & " REPLACE (" & FIELD & "," & REPLACECHAR & ")" & SUFFIX & " AS " & DT.Rows(k).Item("HEADERTEXT"))
                            End If
                            SELECTARRAY.Add(CURFIELD)
                        End If
                        ' The totals-row expression is chosen in this order. RepairTotal forces 0.
                        ' A template containing "select" becomes a derived table whose field
                        ' column is summed. Any other template uses the part after ~. Otherwise
                        ' the column's own aggregate is used, or else SUM, converted to the
                        ' decimal scale.
                        If DT.Rows(k).Item("TOTAL") = True Then
                            Dim SPORIGINALFIELD1 As String = ""
                            If DT.Rows(k).Item("RepairTotal") = True Then
                                ' The integer 0 converts to the string "0", so the totals cell
                                ' shows 0.
                                SPORIGINALFIELD1 = 0
                            ElseIf spqry.Contains("#field#") = True Then
                                If spqry.ToLower.Contains("select") = True Then
                                    SPORIGINALFIELD1 = spqry
                                    ' A template that splits by $ into exactly three pieces keeps
                                    ' the first and third, so "A$B$C" gives "AC". Any other count
                                    ' of $ leaves the template whole.
                                    If spqry.Contains("$") = True Then
                                        Dim parts1 As String() = spqry.Split("$")
                                        If parts1.Length = 3 Then
                                            SPORIGINALFIELD1 = parts1(0) & parts1(2)
                                        End If
                                    End If
                                    ' With scale 2 this gives "(Select CONVERT(Decimal
                                    ' (15,2),Sum(field)) from <template> t)". The template must
                                    ' therefore be usable after FROM and must expose a column
                                    ' named field.
                                    SPORIGINALFIELD1 = "(Select CONVERT(" & NOOFDECIMAL & ",Sum(field)) from " & SPORIGINALFIELD1 & " t)"
                                Else : SPORIGINALFIELD1 = " " & SPORIGINALFIELD.Replace("#field#", CURFIELD) & " "
                                End If
                            ElseIf DT.Rows(k).Item("AGGREGATE") <> "" Then
                                SPORIGINALFIELD1 = "CONVERT(" & NOOFDECIMAL & "," & DT.Rows(k).Item("AGGREGATE") & "(" & CURFIELD & "))"
                            Else : SPORIGINALFIELD1 = "CONVERT(" & NOOFDECIMAL & ",SUM(" & CURFIELD & "))"
                            End If
                            ' Every TOTAL column also adds one to nocols, which later chooses the
                            ' UNION ALL form.
                            QUERYARRAY1.Add(PREFIX & " REPLACE (CONVERT(NVARCHAR(256),(" & SPORIGINALFIELD1 & "))" & "," & REPLACECHAR & ")" & SUFFIX & " AS " & DT.Rows(k).Item("HEADERTEXT"))
                            SELECTARRAY1.Add("SUM" & "(" & CURFIELD & ")")
                            nocols += 1
                        ElseIf DT.Rows(k).Item("FORMULA") = False Then
                            QUERYARRAY1.Add("'" & FOODERTEXT & "'" & " AS " & DT.Rows(k).Item("HEADERTEXT"))
                            SELECTARRAY1.Add("0")
                        End If
                    End If
                    ' ORDERBY and GROUPBY hold positions, not flags: Val turns "2" into key 2, a
                    ' non-numeric value into 0, and a blank skips the column. RemoveChar makes the
                    ' sort use DBO.RemoveChar of the field.
                    If DT.Rows(k).Item("ORDERBY") <> "" Then
                        If DT.Rows(k).Item("RemoveChar") = True Then
                            ORDERBYARRAY.Add(CInt(Val(DT.Rows(k).Item("ORDERBY"))), "DBO.RemoveChar(" & CURFIELD & ")")
                        Else : ORDERBYARRAY.Add(CInt(Val(DT.Rows(k).Item("ORDERBY"))), CURFIELD)
                        End If
                    End If
                    If DT.Rows(k).Item("GROUPBY") <> "" Then
                        GROUPBYARRAY.Add(CInt(Val(DT.Rows(k).Item("GROUPBY"))), CURFIELD)
                    End If
                Else
                    Dim JOINSTR As String = ""
                    Dim RECENTTABLE As String = ""
                    ' Each joined table's alias combines its name, the row's RNO and a depth digit
                    ' from 0 to 3. Two columns joining the same table therefore get separate
                    ' aliases and separate joins.
                    LTABLENAME = REMOVESPACE((DT.Rows(k).Item("MTABLE") & DT.Rows(k).Item("RNO") & "0"))
                    LTABLENAME1 = REMOVESPACE(DT.Rows(k).Item("MTABLE1") & DT.Rows(k).Item("RNO") & "1")
                    LTABLENAME2 = REMOVESPACE(DT.Rows(k).Item("MTABLE2") & DT.Rows(k).Item("RNO") & "2")
                    LTABLENAME3 = REMOVESPACE(DT.Rows(k).Item("MTABLE3") & DT.Rows(k).Item("RNO") & "3")
                    ' The deepest non-blank MTABLE decides the chain length. Each step joins the
                    ' previous alias's S field to the next table's R field: main.FIELDNAME to
                    ' level0.RFIELD, then level0.SFIELD to level1.RFIELD1, and so on. For example,
                    ' with MTABLE2 set and MTABLE3 blank, three LEFT JOINs are built and CURFIELD
                    ' becomes the level-2 alias plus SFIELD2.
                    If DT.Rows(k).Item("MTABLE3") <> "" Then
                        CURFIELD = LTABLENAME3 & "." & DT.Rows(k).Item("SFIELD3")
                        JOINSTR = JOINSTR & " LEFT JOIN " & DT.Rows(k).Item("MTABLE") & " " & LTABLENAME & " ON " & LEFTTABLENAME & "." & DT.Rows(k).Item("FIELDNAME") & "=" & LTABLENAME & "." & DT.Rows(k).Item("RFIELD")
                        RECENTTABLE = LTABLENAME
                        JOINSTR = JOINSTR & " LEFT JOIN " & DT.Rows(k).Item("MTABLE1") & " " & LTABLENAME1 & " ON " & RECENTTABLE & "." & DT.Rows(k).Item("SFIELD") & "=" & LTABLENAME1 & "." & DT.Rows(k).Item("RFIELD1")
                        RECENTTABLE = LTABLENAME1
                        JOINSTR = JOINSTR & " LEFT JOIN " & DT.Rows(k).Item("MTABLE2") & " " & LTABLENAME2 & " ON " & RECENTTABLE & "." & DT.Rows(k).Item("SFIELD1") & "=" & LTABLENAME2 & "." & DT.Rows(k).Item("RFIELD2")
                        RECENTTABLE = LTABLENAME2
                        JOINSTR = JOINSTR & " LEFT JOIN " & DT.Rows(k).Item("MTABLE3") & " " & LTABLENAME3 & " ON " & RECENTTABLE & "." & DT.Rows(k).Item("SFIELD2") & "=" & LTABLENAME3 & "." & DT.Rows(k).Item("RFIELD3")
                    Else
                        If DT.Rows(k).Item("MTABLE2") <> "" Then
                            CURFIELD = LTABLENAME2 & "." & DT.Rows(k).Item("SFIELD2")
                            JOINSTR = JOINSTR & " LEFT JOIN " & DT.Rows(k).Item("MTABLE") & " " & LTABLENAME & " ON " & LEFTTABLENAME & "." & DT.Rows(k).Item("FIELDNAME") & "=" & LTABLENAME & "." & DT.Rows(k).Item("RFIELD")
                            RECENTTABLE = LTABLENAME
                            JOINSTR = JOINSTR & " LEFT JOIN " & DT.Rows(k).Item("MTABLE1") & " " & LTABLENAME1 & " ON " & RECENTTABLE & "." & DT.Rows(k).Item("SFIELD") & "=" & LTABLENAME1 & "." & DT.Rows(k).Item("RFIELD1")
                            RECENTTABLE = LTABLENAME1
                            JOINSTR = JOINSTR & " LEFT JOIN " & DT.Rows(k).Item("MTABLE2") & " " & LTABLENAME2 & " ON " & RECENTTABLE & "." & DT.Rows(k).Item("SFIELD1") & "=" & LTABLENAME2 & "." & DT.Rows(k).Item("RFIELD2")
                        Else
                            If DT.Rows(k).Item("MTABLE1") <> "" Then
                                CURFIELD = LTABLENAME1 & "." & DT.Rows(k).Item("SFIELD1")
                                JOINSTR = JOINSTR & " LEFT JOIN " & DT.Rows(k).Item("MTABLE") & " " & LTABLENAME & " ON " & LEFTTABLENAME & "." & DT.Rows(k).Item("FIELDNAME") & "=" & LTABLENAME & "." & DT.Rows(k).Item("RFIELD")
                                RECENTTABLE = LTABLENAME
                                JOINSTR = JOINSTR & " LEFT JOIN " & DT.Rows(k).Item("MTABLE1") & " " & LTABLENAME1 & " ON " & RECENTTABLE & "." & DT.Rows(k).Item("SFIELD") & "=" & LTABLENAME1 & "." & DT.Rows(k).Item("RFIELD1")
                            Else
                                If DT.Rows(k).Item("MTABLE") <> "" Then
                                    CURFIELD = LTABLENAME & "." & DT.Rows(k).Item("SFIELD")
                                    JOINSTR = JOINSTR & " LEFT JOIN " & DT.Rows(k).Item("MTABLE") & " " & LTABLENAME & " ON " & LEFTTABLENAME & "." & DT.Rows(k).Item("FIELDNAME") & "=" & LTABLENAME & "." & DT.Rows(k).Item("RFIELD")
                                End If
                            End If
                        End If
                    End If
                    ' One join string is kept per joined column and appended after FROM in
                    ' config-row order.
                    LEFTARRAY.Add(JOINSTR)
                    If DT.Rows(k).Item("AGGREGATE") <> "" Then
                        Dim FIELD As String = ""
                        ' TEXT aggregates on joined columns wrap the field in DBO.REMOVECHAR
                        ' before aggregating, and a template receives that wrapped field.
                        If COLUMNTYPE = "TEXT" Then
                            If spqry.Contains("#field#") = True Then
                                FIELD = spqry.Replace("#field#", "DBO.REMOVECHAR(" & CURFIELD & ")")
                            Else : FIELD = "DBO.REMOVECHAR(" & CURFIELD & ")"
                            End If
                            QUERYARRAY.Add(PREFIX & "REPLACE(CONVERT(NVARCHAR(256)," & DT.Rows(k).Item("AGGREGATE") & "(" & FIELD & "))," & REPLACECHAR & ")" & SUFFIX & " AS " & DT.Rows(k).Item("HEADERTEXT"))

                        ElseIf COLUMNTYPE = "NUMBER" Then
                            If spqry.Contains("#field#") = True Then
                                ' Unlike main-table columns, the template here receives the
                                ' finished aggregate conversion; the $ markers are then removed.
                                FIELD = spqry.Replace("#field#", "CONVERT(" & NOOFDECIMAL & "," & DT.Rows(k).Item("AGGREGATE") & "(" & CURFIELD & "))")
                                FIELD = FIELD.Replace("$", "")
                            Else : FIELD = "CONVERT(" & NOOFDECIMAL & "," & DT.Rows(k).Item("AGGREGATE") & "(" & CURFIELD & "))"
                            End If
                            QUERYARRAY.Add(PREFIX & " REPLACE (CONVERT(NVARCHAR(256)," & FIELD & ")," & REPLACECHAR & ")" & SUFFIX & " AS " & DT.Rows(k).Item("HEADERTEXT"))

                        ElseIf COLUMNTYPE = "DATE" Then
                            If spqry.Contains("#field#") = True Then
                                ' Date templates on joined columns receive the already formatted
                                ' date text, not the raw field.
                                FIELD = spqry.Replace("#field#", "CONVERT(NVARCHAR(256)," & DT.Rows(k).Item("AGGREGATE") & "(" & CURFIELD & ")" & DATEFORMAT & ")")
                            Else : FIELD = "CONVERT(NVARCHAR(256)," & DT.Rows(k).Item("AGGREGATE") & "(" & CURFIELD & ")" & DATEFORMAT & ")"
                            End If
                            QUERYARRAY.Add(PREFIX & " REPLACE (" & FIELD & "," & REPLACECHAR & ")" & SUFFIX & " AS " & DT.Rows(k).Item("HEADERTEXT"))
                        End If
                        SELECTARRAY.Add(DT.Rows(k).Item("AGGREGATE") & "(" & CURFIELD & ")")
                    Else
                        Dim FIELD As String = ""
                        If COLUMNTYPE = "TEXT" Then
                            If spqry.Contains("#field#") = True Then
                                FIELD = spqry.Replace("#field#", CURFIELD)
                            Else : FIELD = CURFIELD
                            End If
                            QUERYARRAY.Add(PREFIX & "REPLACE(CONVERT(NVARCHAR(256)," & FIELD & ")," & REPLACECHAR & ")" & SUFFIX & " AS " & DT.Rows(k).Item("HEADERTEXT"))
                        ElseIf COLUMNTYPE = "NUMBER" Then
                            If spqry.Contains("#field#") = True Then
                                FIELD = "CONVERT(" & NOOFDECIMAL & "," & spqry.Replace("#field#", CURFIELD) & ")"
                                FIELD = FIELD.Replace("$", "")
                            Else : FIELD = "CONVERT(" & NOOFDECIMAL & "," & CURFIELD & ")"
                            End If
                            QUERYARRAY.Add(PREFIX & " REPLACE (CONVERT(NVARCHAR(256)," & FIELD & ")," & REPLACECHAR & ")" & SUFFIX & " AS " & DT.Rows(k).Item("HEADERTEXT"))
                        ElseIf COLUMNTYPE = "DATE" Then
                            If spqry.Contains("#field#") = True Then
                                FIELD = spqry.Replace("#field#", "CONVERT(NVARCHAR(256)," & CURFIELD & DATEFORMAT & ")")
                            Else : FIELD = "CONVERT(NVARCHAR(256)," & CURFIELD & DATEFORMAT & ")"
                            End If
                            QUERYARRAY.Add(PREFIX & " REPLACE (" & FIELD & "," & REPLACECHAR & ")" & SUFFIX & " AS " & DT.Rows(k).Item("HEADERTEXT"))
                        End If
                        SELECTARRAY.Add(CURFIELD)
                    End If

                    ' Totals follow the same rules as for main-table columns. The FORMULA flag is
                    ' not read in this branch, so every non-total joined column gets the footer
                    ' text.
                    If DT.Rows(k).Item("TOTAL") = True Then
                        Dim SPORIGINALFIELD1 As String = ""
                        If DT.Rows(k).Item("RepairTotal") = True Then
                            SPORIGINALFIELD1 = 0
                        ElseIf spqry.Contains("#field#") = True Then
                            If spqry.ToLower.Contains("select") = True Then
                                SPORIGINALFIELD1 = spqry
                                If spqry.Contains("$") = True Then
                                    Dim parts1 As String() = spqry.Split("$")
                                    If parts1.Length = 3 Then
                                        SPORIGINALFIELD1 = parts1(0) & parts1(2)
                                    End If
                                End If
                                SPORIGINALFIELD1 = "(Select CONVERT(" & NOOFDECIMAL & ",Sum(field)) from " & SPORIGINALFIELD1 & " t)"
                            Else : SPORIGINALFIELD1 = " " & SPORIGINALFIELD.Replace("#field#", CURFIELD) & " "
                            End If
                        ElseIf DT.Rows(k).Item("AGGREGATE") <> "" Then
                            SPORIGINALFIELD1 = "CONVERT(" & NOOFDECIMAL & "," & DT.Rows(k).Item("AGGREGATE") & "(" & CURFIELD & "))"
                        Else : SPORIGINALFIELD1 = "CONVERT(" & NOOFDECIMAL & ",SUM(" & CURFIELD & "))"
                        End If
                        QUERYARRAY1.Add(PREFIX & " REPLACE (CONVERT(NVARCHAR(256),(" & SPORIGINALFIELD1 & "))" & "," & REPLACECHAR & ")" & SUFFIX & " AS " & DT.Rows(k).Item("HEADERTEXT"))
                        SELECTARRAY1.Add("SUM" & "(" & CURFIELD & ")")
                        nocols += 1
                    Else
                        QUERYARRAY1.Add("'" & FOODERTEXT & "'" & " AS " & DT.Rows(k).Item("HEADERTEXT"))
                        SELECTARRAY1.Add("0")
                    End If
                    If DT.Rows(k).Item("ORDERBY") <> "" Then
                        If DT.Rows(k).Item("RemoveChar") = True Then
                            ORDERBYARRAY.Add(CInt(Val(DT.Rows(k).Item("ORDERBY"))), "DBO.RemoveChar(" & CURFIELD & ")")
                        Else : ORDERBYARRAY.Add(CInt(Val(DT.Rows(k).Item("ORDERBY"))), CURFIELD)
                        End If
                    End If
                    If DT.Rows(k).Item("GROUPBY") <> "" Then
                        GROUPBYARRAY.Add(CInt(Val(DT.Rows(k).Item("GROUPBY"))), CURFIELD)
                    End If
                End If
            Next
            Query = ""
            Query1 = ""
            LEFTJOINTABLE = ""
            GROUPSTR = ""
            TOTALFIELD = ""
            ' The SNO column is a ROW_NUMBER over the ORDERBY fields in position order. With no
            ' ORDERBY fields, it uses the first column's select expression, meaning its text
            ' before " AS ".
            If QUERYARRAY.Count >= 1 Then
                If ORDERBYARRAY.Count >= 1 Then
                    Dim ORDERBYSTR1 As String = ""
                    For itr = 0 To ORDERBYARRAY.Count - 1
                        ORDERBYSTR1 = ORDERBYSTR1 & "," & ORDERBYARRAY.GetByIndex(itr)
                    Next
                    If ORDERBYSTR1 <> "" Then ORDERBYSTR1 = ORDERBYSTR1.Substring(1)
                    If ORDERBYSTR1.Length <> 0 Then If ORDERBYSTR1.Substring(0, 1) = "," Then ORDERBYSTR1 = ORDERBYSTR1.Substring(1)
                    Query = " CONVERT(BIGINT,ROW_NUMBER() OVER(ORDER BY " & ORDERBYSTR1 & ")) AS SNO"
                Else
                    Try
                        ' If this fails, Query stays empty and the detail SELECT starts without an
                        ' SNO column.
                        Dim splitstr = QUERYARRAY(0).ToString.Replace(" AS ", "%")
                        Dim SNOorderby As String = splitstr.Split("%")(0)
                        Query = " CONVERT(BIGINT,ROW_NUMBER() OVER(ORDER BY " & SNOorderby & ")) AS SNO"
                    Catch ex As Exception

                    End Try
                End If
            End If
            ' This loop expands formula placeholders in the detail columns. A tag is recognised
            ' only when its row index equals the position L. That holds while every earlier row
            ' added exactly one entry, by being a formula or having COLUMNTYPE TEXT, NUMBER or
            ' DATE.
            For L = 0 To QUERYARRAY.Count - 1
                Dim CHANGEDQUERY As String = ""
                ' TOTALCOLNO fixes the last SELECTARRAY index before this formula. When the loop
                ' reaches it, the expanded formula is appended as a new entry, so a later formula
                ' can refer to this one by that new index. With an empty SELECTARRAY, nothing is
                ' replaced or appended.
                Dim TOTALCOLNO As Integer = SELECTARRAY.Count - 1
                Dim COLPROCESSED As Boolean
                If QUERYARRAY(L).ToString.StartsWith("[NUMBER" & L & "]") = True Then
                    CHANGEDQUERY = QUERYARRAY(L).ToString.Remove(QUERYARRAY(L).ToString.IndexOf("["), QUERYARRAY(L).ToString.IndexOf("]") + 1)
                    COLPROCESSED = False
                    For I = 0 To SELECTARRAY.Count - 1
                        If COLPROCESSED Then Continue For

                        ' For example, "(0)*(1) AS AMT" with entries INV1.QTY and INV1.RATE
                        ' becomes " CONVERT(MONEY,ISNULL(INV1.QTY,0))*
                        ' CONVERT(MONEY,ISNULL(INV1.RATE,0)) AS AMT". The part before " AS " is
                        ' then appended as entry 2.
                        CHANGEDQUERY = CHANGEDQUERY.Replace("(" & I & ")", " CONVERT(MONEY,ISNULL(" & SELECTARRAY(I) & ",0))")
                        If TOTALCOLNO = I Then
                            Dim colname As String = CHANGEDQUERY.Replace(" AS ", "~")
                            SELECTARRAY.Add(colname.Split("~")(0))
                            COLPROCESSED = True
                            Continue For
                        End If
                    Next
                    CHANGEDQUERY = CHANGEDQUERY.Replace(" AS ", "^")
                    ' Number formulas always show two decimals, whatever NOOFDECIMAL says. Only
                    ' the text between the first and second " AS " is kept as the header.
                    CHANGEDQUERY = "CONVERT(VARCHAR(250),(CONVERT(DECIMAL(15,2)," & CHANGEDQUERY.Split("^")(0) & "))) AS " & CHANGEDQUERY.Split("^")(1)
                    Query = Query & "," & CHANGEDQUERY
                ElseIf QUERYARRAY(L).ToString.StartsWith("[TEXT" & L & "]") = True Then
                    CHANGEDQUERY = QUERYARRAY(L).ToString.Remove(QUERYARRAY(L).ToString.IndexOf("["), QUERYARRAY(L).ToString.IndexOf("]") + 1)
                    For I = 0 To SELECTARRAY.Count - 1
                        ' Text formulas convert each referenced value to NVARCHAR. They are not
                        ' added to SELECTARRAY, so no later formula can refer to them by index.
                        CHANGEDQUERY = CHANGEDQUERY.Replace("(" & I & ")", " CONVERT(NVARCHAR," & SELECTARRAY(I) & ")")
                    Next
                    Query = Query & "," & CHANGEDQUERY
                Else
                    Query = Query & "," & QUERYARRAY(L)
                End If
            Next
            ' The totals row gets a constant SNO of 0 so its columns line up with the detail
            ' SELECT.
            If QUERYARRAY1.Count >= 1 Then Query1 = " 0 AS  SNO"
            Try
                For L = 0 To QUERYARRAY1.Count - 1
                    Dim CHANGEDQUERY As String = ""
                    ' For number formulas, the totals cell is rebuilt from the detail expression,
                    ' with each field wrapped in SUM so the formula runs on column totals. Entries
                    ' that already contain SUM, including appended formula expressions, are used
                    ' as they are. The test reads QUERYARRAY, relying on both lists having the
                    ' same order.
                    If QUERYARRAY(L).ToString.StartsWith("[NUMBER" & L & "]") = True Then
                        CHANGEDQUERY = QUERYARRAY(L).ToString.Remove(QUERYARRAY(L).ToString.IndexOf("["), QUERYARRAY(L).ToString.IndexOf("]") + 1)
                        For I = 0 To SELECTARRAY.Count - 1
                            If SELECTARRAY(I).ToString.ToUpper.Contains("SUM") = True Then
                                CHANGEDQUERY = CHANGEDQUERY.Replace("(" & I & ")", " CONVERT(MONEY,ISNULL(" & SELECTARRAY(I) & ",0))")
                            Else
                                CHANGEDQUERY = CHANGEDQUERY.Replace("(" & I & ")", " CONVERT(MONEY,ISNULL(SUM(" & SELECTARRAY(I) & "),0))")
                            End If
                        Next
                        CHANGEDQUERY = CHANGEDQUERY.Replace(" AS ", "^")
                        CHANGEDQUERY = "CONVERT(VARCHAR(250),(CONVERT(DECIMAL(15,2)," & CHANGEDQUERY.Split("^")(0) & "))) AS " & CHANGEDQUERY.Split("^")(1)
                        Query1 = Query1 & "," & CHANGEDQUERY
                    Else
                        Try
                            ' If this fails, the column is silently left out of the totals row.
                            Query1 = Query1 & "," & QUERYARRAY1(L)
                        Catch ex As Exception

                        End Try
                    End If
                Next
            Catch ex As Exception

            End Try
            For k = 0 To LEFTARRAY.Count - 1
                LEFTJOINTABLE = LEFTJOINTABLE & " " & LEFTARRAY(k)
            Next
            ' GROUPSTR is built from ORDERBYARRAY and becomes the ORDER BY clause; TOTALFIELD is
            ' built from GROUPBYARRAY and becomes the GROUP BY list.
            For I = 0 To ORDERBYARRAY.Count - 1
                GROUPSTR = GROUPSTR & "," & ORDERBYARRAY.GetByIndex(I)
            Next
            For I = 0 To GROUPBYARRAY.Count - 1
                TOTALFIELD = TOTALFIELD & "," & GROUPBYARRAY.GetByIndex(I)
            Next
            ' Each list was built with a leading comma, and Substring(1) removes it only when the
            ' list is non-empty.
            If Query <> "" Then Query = Query.Substring(1)
            If Query1 <> "" Then Query1 = Query1.Substring(1)
            If GROUPSTR <> "" Then GROUPSTR = GROUPSTR.Substring(1)
            If TOTALFIELD <> "" Then TOTALFIELD = TOTALFIELD.Substring(1)
            If GROUPSTR <> "" Then GROUPSTR = " ORDER BY " & GROUPSTR
            SelectQrystr = ""
            ' The tail is GROUP BY followed by ORDER BY, or either one alone when the other is
            ' empty.
            If TOTALFIELD <> "" And GROUPSTR <> "" Then SelectQrystr = " GROUP BY " & TOTALFIELD & GROUPSTR
            If TOTALFIELD <> "" And GROUPSTR = "" Then SelectQrystr = " GROUP BY " & TOTALFIELD
            If TOTALFIELD = "" And GROUPSTR <> "" Then SelectQrystr = GROUPSTR
            MAINQUERY = " SELECT " & Query & " FROM " & MAINTABLE & " " & LEFTTABLENAME & LEFTJOINTABLE
            TOTALQUERY = " SELECT " & Query1 & " FROM " & MAINTABLE & " " & LEFTTABLENAME & LEFTJOINTABLE
            FINALQUERY = ""
            ' LCondition's text is used as-is as the WHERE body. Whitespace-only text is kept but
            ' gets no WHERE keyword.
            CONDITIONSTR = LCondition.Text
            If LCondition.Text.Replace(" ", "") <> "" Then CONDITIONSTR = "WHERE " & CONDITIONSTR
            Dim CONDSTR As String = CONDITIONSTR & " " & SelectQrystr
            ' With totals, the detail SELECT keeps its GROUP BY but drops the ORDER BY. The totals
            ' SELECT follows via UNION ALL with the same WHERE, adding one row with SNO 0. Without
            ' totals, the detail SELECT gets the full GROUP BY/ORDER BY tail.
            If nocols >= 1 Then
                FINALQUERY = MAINQUERY & " " & CONDITIONSTR & If(TOTALFIELD <> "", " GROUP BY " & TOTALFIELD, "") & " UNION ALL " & TOTALQUERY & " " & CONDITIONSTR
            Else
                FINALQUERY = MAINQUERY & " " & CONDSTR
            End If
            ' Inserts the query when the report has none stored yet; otherwise it overwrites the
            ' stored query. Single quotes in the query are stored as আ, the character turned back
            ' into quotes for SPECIALFIELD above. REPORTID and REPORTNAME have their quotes
            ' doubled instead.
            If General_Class.SingleInteger("Select Count(*) From Report_ConfigQuery WHERE  REPORTID='" & Replace(REPORTID, "'", "''") & "'", False) = 0 Then
                General_Class.Cmd_Execute("INSERT INTO Report_ConfigQuery (REPORTID,REPORTNAME,QUERY)VALUES('" & Replace(REPORTID, "'", "''") & "','" & Replace(REPORTNAME, "'", "''") & "',N'" & FINALQUERY.Replace("'", "আ") & "')")
            Else
                General_Class.Cmd_Execute("UPDATE Report_ConfigQuery SET QUERY=N'" & FINALQUERY.Replace("'", "আ") & "' WHERE REPORTID='" & Replace(REPORTID, "'", "''") & "'")
            End If
            MsgBox("Generated Successfully")
        Catch ex As Exception
            ' Every failure in the method ends here, so the user sees only the exception message.
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub
End Class
