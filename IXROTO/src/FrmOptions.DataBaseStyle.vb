Partial Public Class FrmOptions
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Builds the single table style that DG1 uses for the table picked in CmbDataBase, then
    ''' installs it on DG1 in place of any earlier style. Each case names one table and lists the
    ''' columns to show, in display order. Every column gets the same width, uses its raw column
    ''' name as the header, and shows null cells as blank.
    ''' </summary>
    Private Sub CreateStyleDataBase(ByRef DG1 As System.Windows.Forms.DataGrid)

        ' A new style is built on every call. If no case matches, it keeps an empty MappingName
        ' and no columns, and that empty style still replaces the old one below. After that, no
        ' installed style matches any table by name.
        Dim ts1 As New DataGridTableStyle

        ' SelectedIndex is converted to text and compared against string labels. An index of -1
        ' (nothing selected) or anything above 13 falls through every case.
        Select Case CmbDataBase.SelectedIndex.ToString()
            ' Each label is a combo item position. The combo's item order and these labels must
            ' change together: inserting an item in the combo moves every later table onto the
            ' wrong style.
            Case "0"
                ' The style applies only to the DataTable whose TableName equals this MappingName
                ' exactly. If the names differ, this layout is not used for the bound table.
                ts1.MappingName = "local_user"
                '==========================================================
                Dim TextColName1 As New DataGridTextBoxColumn
                ' Every column in every case repeats this same With block, and only HeaderText and
                ' MappingName change. The Dim names repeat across cases because each Case body is
                ' its own block scope in Visual Basic.
                With TextColName1
                    ' HeaderText is only the caption, so it can be renamed freely. MappingName is
                    ' the part that must keep matching the schema.
                    .HeaderText = "code"
                    ' A column's MappingName must equal the DataColumn name in the mapped table,
                    ' or that grid column has no values to show.
                    .MappingName = "code"
                    ' Int drops the fraction before CInt converts, so the width is always rounded
                    ' down. With g_dMulty 1.5 the width is 150 and with 0.75 it is 75. With 0.875,
                    ' Int gives 87, whereas CInt on its own would round 87.5 half-to-even up to
                    ' 88.
                    .Width = CInt(Int(100 * g_dMulty))
                    ' Without this, DBNull cells show the grid's default null text, "(null)",
                    ' instead of blank.
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName2 As New DataGridTextBoxColumn
                ' ocode shows second. Its block is identical to the code block except for the two
                ' names.
                With TextColName2
                    .HeaderText = "ocode"
                    .MappingName = "ocode"
                    ' The width is computed once, when the style is built. If g_dMulty changes
                    ' later, existing columns keep their old width until this method runs again.
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName4 As New DataGridTextBoxColumn
                ' TextColName4 is declared before TextColName3 and holds userid. The Add calls
                ' below fix the screen order, not the number in the variable name.
                With TextColName4
                    .HeaderText = "userid"
                    .MappingName = "userid"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName3 As New DataGridTextBoxColumn
                ' TextColName3 maps passwd and is added fourth, after userid.
                With TextColName3
                    .HeaderText = "passwd"
                    .MappingName = "passwd"
                    ' With g_dMulty 0.29, the Double product 100 × 0.29 is 28.999999999999996, so
                    ' Int gives 28 rather than 29.
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName5 As New DataGridTextBoxColumn
                ' name is the fifth and last local_user column.
                With TextColName5
                    .HeaderText = "name"
                    .MappingName = "name"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                ts1.GridColumnStyles.Add(TextColName1)
                ts1.GridColumnStyles.Add(TextColName2)
                ts1.GridColumnStyles.Add(TextColName4)
                ts1.GridColumnStyles.Add(TextColName3)
                ts1.GridColumnStyles.Add(TextColName5)

            Case "1"
                ' The options table shows two columns, code and detail, 200 × g_dMulty pixels in
                ' total.
                ts1.MappingName = "options"
                '==========================================================
                Dim TextColName1 As New DataGridTextBoxColumn
                ' code is the first of the two options columns.
                With TextColName1
                    .HeaderText = "code"
                    .MappingName = "code"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName2 As New DataGridTextBoxColumn
                ' detail is the second options column.
                With TextColName2
                    .HeaderText = "detail"
                    .MappingName = "detail"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                ts1.GridColumnStyles.Add(TextColName1)
                ts1.GridColumnStyles.Add(TextColName2)
            Case "2"
                ' options_pc shows name/value pairs. Its mapping names optname and optvalue differ
                ' from the code/detail names used for options, so the two layouts cannot be
                ' shared.
                ts1.MappingName = "options_pc"
                '==========================================================
                Dim TextColName1 As New DataGridTextBoxColumn
                ' optname shows first. Its HeaderText is the same raw column name.
                With TextColName1
                    .HeaderText = "optname"
                    .MappingName = "optname"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName2 As New DataGridTextBoxColumn
                ' optvalue shows second.
                With TextColName2
                    .HeaderText = "optvalue"
                    .MappingName = "optvalue"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                ts1.GridColumnStyles.Add(TextColName1)
                ts1.GridColumnStyles.Add(TextColName2)
            Case "3"
                ' customer is the widest layout at 17 equal columns. That is 1700 × g_dMulty
                ' pixels, so 850 at a factor of 0.5, which is wider than a handheld screen, and
                ' the grid scrolls sideways to reach the later columns.
                ts1.MappingName = "customer"
                '==========================================================
                Dim TextColName1 As New DataGridTextBoxColumn
                ' code leads the customer layout.
                With TextColName1
                    .HeaderText = "code"
                    .MappingName = "code"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName2 As New DataGridTextBoxColumn
                With TextColName2
                    .HeaderText = "ocode"
                    .MappingName = "ocode"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName3 As New DataGridTextBoxColumn
                ' compname is third, after code and ocode.
                With TextColName3
                    .HeaderText = "compname"
                    .MappingName = "compname"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName4 As New DataGridTextBoxColumn
                With TextColName4
                    .HeaderText = "ceoname"
                    .MappingName = "ceoname"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName5 As New DataGridTextBoxColumn
                ' compsn is fifth.
                With TextColName5
                    .HeaderText = "compsn"
                    .MappingName = "compsn"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName6 As New DataGridTextBoxColumn
                With TextColName6
                    .HeaderText = "telno1"
                    .MappingName = "telno1"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName7 As New DataGridTextBoxColumn
                With TextColName7
                    .HeaderText = "fax"
                    .MappingName = "fax"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName8 As New DataGridTextBoxColumn
                With TextColName8
                    .HeaderText = "zipcode"
                    .MappingName = "zipcode"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName9 As New DataGridTextBoxColumn
                ' addr1 and addr2 are two separate columns of their own.
                With TextColName9
                    .HeaderText = "addr1"
                    .MappingName = "addr1"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName10 As New DataGridTextBoxColumn
                With TextColName10
                    .HeaderText = "addr2"
                    .MappingName = "addr2"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName11 As New DataGridTextBoxColumn
                With TextColName11
                    .HeaderText = "status"
                    .MappingName = "status"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName12 As New DataGridTextBoxColumn
                With TextColName12
                    .HeaderText = "item"
                    .MappingName = "item"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName13 As New DataGridTextBoxColumn
                With TextColName13
                    .HeaderText = "part"
                    .MappingName = "part"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName14 As New DataGridTextBoxColumn
                ' curn_baln_buy is the 14th column. At a factor of 0.5 the 13 columns before it
                ' take 13 × 50 = 650 pixels, so it starts at that offset and needs sideways
                ' scrolling on a narrow screen.
                With TextColName14
                    .HeaderText = "curn_baln_buy"
                    .MappingName = "curn_baln_buy"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName15 As New DataGridTextBoxColumn
                ' curn_baln_sale follows curn_baln_buy as the 15th column.
                With TextColName15
                    .HeaderText = "curn_baln_sale"
                    .MappingName = "curn_baln_sale"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName16 As New DataGridTextBoxColumn
                With TextColName16
                    .HeaderText = "multypriceno"
                    .MappingName = "multypriceno"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName17 As New DataGridTextBoxColumn
                ' taxmode is the 17th and last customer column.
                With TextColName17
                    .HeaderText = "taxmode"
                    .MappingName = "taxmode"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                ts1.GridColumnStyles.Add(TextColName1)
                ts1.GridColumnStyles.Add(TextColName2)
                ts1.GridColumnStyles.Add(TextColName3)
                ts1.GridColumnStyles.Add(TextColName4)
                ts1.GridColumnStyles.Add(TextColName5)
                ts1.GridColumnStyles.Add(TextColName6)
                ts1.GridColumnStyles.Add(TextColName7)
                ts1.GridColumnStyles.Add(TextColName8)
                ts1.GridColumnStyles.Add(TextColName9)
                ts1.GridColumnStyles.Add(TextColName10)
                ts1.GridColumnStyles.Add(TextColName11)
                ts1.GridColumnStyles.Add(TextColName12)
                ts1.GridColumnStyles.Add(TextColName13)
                ts1.GridColumnStyles.Add(TextColName14)
                ts1.GridColumnStyles.Add(TextColName15)
                ts1.GridColumnStyles.Add(TextColName16)
                ts1.GridColumnStyles.Add(TextColName17)

            Case "4"
                ' storehouse shows only code and name.
                ts1.MappingName = "storehouse"
                '==========================================================
                Dim TextColName1 As New DataGridTextBoxColumn
                ' code is the first storehouse column.
                With TextColName1
                    .HeaderText = "code"
                    .MappingName = "code"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName2 As New DataGridTextBoxColumn
                ' name is the second storehouse column.
                With TextColName2
                    .HeaderText = "name"
                    .MappingName = "name"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                ts1.GridColumnStyles.Add(TextColName1)
                ts1.GridColumnStyles.Add(TextColName2)
            Case "5"
                ' receive shows six columns: code, ccode, cname, price, dealdate and dealtime.
                ts1.MappingName = "receive"
                '==========================================================
                Dim TextColName1 As New DataGridTextBoxColumn
                ' code is the first of the six receive columns.
                With TextColName1
                    .HeaderText = "code"
                    .MappingName = "code"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName2 As New DataGridTextBoxColumn
                With TextColName2
                    .HeaderText = "ccode"
                    .MappingName = "ccode"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName3 As New DataGridTextBoxColumn
                With TextColName3
                    .HeaderText = "cname"
                    .MappingName = "cname"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName4 As New DataGridTextBoxColumn
                ' price is the fourth receive column.
                With TextColName4
                    .HeaderText = "price"
                    .MappingName = "price"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName5 As New DataGridTextBoxColumn
                ' dealdate and dealtime are two separate columns, shown fifth and sixth.
                With TextColName5
                    .HeaderText = "dealdate"
                    .MappingName = "dealdate"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName6 As New DataGridTextBoxColumn
                With TextColName6
                    .HeaderText = "dealtime"
                    .MappingName = "dealtime"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                ts1.GridColumnStyles.Add(TextColName1)
                ts1.GridColumnStyles.Add(TextColName2)
                ts1.GridColumnStyles.Add(TextColName3)
                ts1.GridColumnStyles.Add(TextColName4)
                ts1.GridColumnStyles.Add(TextColName5)
                ts1.GridColumnStyles.Add(TextColName6)
            Case "6"
                ' product_m shows ten columns.
                ts1.MappingName = "product_m"
                '==========================================================
                Dim TextColName1 As New DataGridTextBoxColumn
                ' code is the first product_m column.
                With TextColName1
                    .HeaderText = "code"
                    .MappingName = "code"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName2 As New DataGridTextBoxColumn
                ' bcode is second, right after code.
                With TextColName2
                    .HeaderText = "bcode"
                    .MappingName = "bcode"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName4 As New DataGridTextBoxColumn
                ' TextColName4 holds name and is added third, ahead of TextColName3.
                With TextColName4
                    .HeaderText = "name"
                    .MappingName = "name"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName5 As New DataGridTextBoxColumn
                ' TextColName5 holds norm and is added fourth.
                With TextColName5
                    .HeaderText = "norm"
                    .MappingName = "norm"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName3 As New DataGridTextBoxColumn
                ' TextColName3 holds unit and is added fifth, after name and norm, although its
                ' variable number is lower.
                With TextColName3
                    .HeaderText = "unit"
                    .MappingName = "unit"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName6 As New DataGridTextBoxColumn
                ' The three price columns baseprice, buyprice and saleprice follow unit, from
                ' sixth to eighth.
                With TextColName6
                    .HeaderText = "baseprice"
                    .MappingName = "baseprice"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName7 As New DataGridTextBoxColumn
                With TextColName7
                    .HeaderText = "buyprice"
                    .MappingName = "buyprice"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName8 As New DataGridTextBoxColumn
                With TextColName8
                    .HeaderText = "saleprice"
                    .MappingName = "saleprice"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName9 As New DataGridTextBoxColumn
                With TextColName9
                    .HeaderText = "taxmode"
                    .MappingName = "taxmode"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName10 As New DataGridTextBoxColumn
                ' code2 is the tenth and last product_m column.
                With TextColName10
                    .HeaderText = "code2"
                    .MappingName = "code2"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                ts1.GridColumnStyles.Add(TextColName1)
                ts1.GridColumnStyles.Add(TextColName2)
                ts1.GridColumnStyles.Add(TextColName4)
                ts1.GridColumnStyles.Add(TextColName5)
                ts1.GridColumnStyles.Add(TextColName3)
                ts1.GridColumnStyles.Add(TextColName6)
                ts1.GridColumnStyles.Add(TextColName7)
                ts1.GridColumnStyles.Add(TextColName8)
                ts1.GridColumnStyles.Add(TextColName9)
                ts1.GridColumnStyles.Add(TextColName10)
            Case "7"
                ' product_d shows six columns, from code through part.
                ts1.MappingName = "product_d"
                '==========================================================
                Dim TextColName1 As New DataGridTextBoxColumn
                ' code is the first product_d column.
                With TextColName1
                    .HeaderText = "code"
                    .MappingName = "code"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName2 As New DataGridTextBoxColumn
                With TextColName2
                    .HeaderText = "ccode"
                    .MappingName = "ccode"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName3 As New DataGridTextBoxColumn
                ' pcode is third, after code and ccode.
                With TextColName3
                    .HeaderText = "pcode"
                    .MappingName = "pcode"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName4 As New DataGridTextBoxColumn
                With TextColName4
                    .HeaderText = "price"
                    .MappingName = "price"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName5 As New DataGridTextBoxColumn
                ' sdate is the fifth product_d column.
                With TextColName5
                    .HeaderText = "sdate"
                    .MappingName = "sdate"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName6 As New DataGridTextBoxColumn
                With TextColName6
                    .HeaderText = "part"
                    .MappingName = "part"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                ts1.GridColumnStyles.Add(TextColName1)
                ts1.GridColumnStyles.Add(TextColName2)
                ts1.GridColumnStyles.Add(TextColName3)
                ts1.GridColumnStyles.Add(TextColName4)
                ts1.GridColumnStyles.Add(TextColName5)
                ts1.GridColumnStyles.Add(TextColName6)
            Case "8"
                ' multy_price shows seven columns.
                ts1.MappingName = "multy_price"
                '==========================================================
                Dim TextColName1 As New DataGridTextBoxColumn
                ' code is the first multy_price column.
                With TextColName1
                    .HeaderText = "code"
                    .MappingName = "code"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName2 As New DataGridTextBoxColumn
                With TextColName2
                    .HeaderText = "ocode"
                    .MappingName = "ocode"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName7 As New DataGridTextBoxColumn
                ' TextColName7 holds part and is added third, between ocode and pcode.
                With TextColName7
                    .HeaderText = "part"
                    .MappingName = "part"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName3 As New DataGridTextBoxColumn
                With TextColName3
                    .HeaderText = "pcode"
                    .MappingName = "pcode"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName4 As New DataGridTextBoxColumn
                ' pseq is fifth, after pcode.
                With TextColName4
                    .HeaderText = "pseq"
                    .MappingName = "pseq"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName5 As New DataGridTextBoxColumn
                With TextColName5
                    .HeaderText = "price"
                    .MappingName = "price"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName6 As New DataGridTextBoxColumn
                ' pricetype is the last multy_price column.
                With TextColName6
                    .HeaderText = "pricetype"
                    .MappingName = "pricetype"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                ts1.GridColumnStyles.Add(TextColName1)
                ts1.GridColumnStyles.Add(TextColName2)
                ts1.GridColumnStyles.Add(TextColName7)
                ts1.GridColumnStyles.Add(TextColName3)
                ts1.GridColumnStyles.Add(TextColName4)
                ts1.GridColumnStyles.Add(TextColName5)
                ts1.GridColumnStyles.Add(TextColName6)
            Case "9"
                ' invn_real shows four columns.
                ts1.MappingName = "invn_real"
                '==========================================================
                Dim TextColName1 As New DataGridTextBoxColumn
                ' code is the first invn_real column.
                With TextColName1
                    .HeaderText = "code"
                    .MappingName = "code"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName2 As New DataGridTextBoxColumn
                ' scode is second, before pcode.
                With TextColName2
                    .HeaderText = "scode"
                    .MappingName = "scode"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName3 As New DataGridTextBoxColumn
                With TextColName3
                    .HeaderText = "pcode"
                    .MappingName = "pcode"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName8 As New DataGridTextBoxColumn
                ' TextColName8 holds qnt. It is the fourth of only four columns, whatever its
                ' variable number.
                With TextColName8
                    .HeaderText = "qnt"
                    .MappingName = "qnt"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                ts1.GridColumnStyles.Add(TextColName1)
                ts1.GridColumnStyles.Add(TextColName2)
                ts1.GridColumnStyles.Add(TextColName3)
                ts1.GridColumnStyles.Add(TextColName8)
            Case "10"
                ' order_m shows 15 columns, 1500 × g_dMulty pixels wide.
                ts1.MappingName = "order_m"
                '==========================================================
                Dim TextColName1 As New DataGridTextBoxColumn
                ' code is the first order_m column.
                With TextColName1
                    .HeaderText = "code"
                    .MappingName = "code"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName2 As New DataGridTextBoxColumn
                With TextColName2
                    .HeaderText = "ccode"
                    .MappingName = "ccode"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName3 As New DataGridTextBoxColumn
                With TextColName3
                    .HeaderText = "cname"
                    .MappingName = "cname"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName8 As New DataGridTextBoxColumn
                With TextColName8
                    .HeaderText = "pcode"
                    .MappingName = "pcode"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName10 As New DataGridTextBoxColumn
                With TextColName10
                    .HeaderText = "pname"
                    .MappingName = "pname"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName11 As New DataGridTextBoxColumn
                With TextColName11
                    .HeaderText = "pnorm"
                    .MappingName = "pnorm"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName13 As New DataGridTextBoxColumn
                With TextColName13
                    .HeaderText = "qnt"
                    .MappingName = "qnt"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName12 As New DataGridTextBoxColumn
                With TextColName12
                    .HeaderText = "price"
                    .MappingName = "price"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName4 As New DataGridTextBoxColumn
                With TextColName4
                    .HeaderText = "amount"
                    .MappingName = "amount"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName5 As New DataGridTextBoxColumn
                With TextColName5
                    .HeaderText = "tax"
                    .MappingName = "tax"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName18 As New DataGridTextBoxColumn
                With TextColName18
                    .HeaderText = "dc"
                    .MappingName = "dc"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName6 As New DataGridTextBoxColumn
                With TextColName6
                    .HeaderText = "total"
                    .MappingName = "total"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName14 As New DataGridTextBoxColumn
                With TextColName14
                    .HeaderText = "odate"
                    .MappingName = "odate"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName9 As New DataGridTextBoxColumn
                With TextColName9
                    .HeaderText = "pdate"
                    .MappingName = "pdate"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName7 As New DataGridTextBoxColumn
                With TextColName7
                    .HeaderText = "otime"
                    .MappingName = "otime"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                ts1.GridColumnStyles.Add(TextColName1)
                ts1.GridColumnStyles.Add(TextColName2)
                ts1.GridColumnStyles.Add(TextColName3)
                ts1.GridColumnStyles.Add(TextColName8)
                ts1.GridColumnStyles.Add(TextColName10)
                ts1.GridColumnStyles.Add(TextColName11)
                ts1.GridColumnStyles.Add(TextColName13)
                ts1.GridColumnStyles.Add(TextColName12)
                ts1.GridColumnStyles.Add(TextColName4)
                ts1.GridColumnStyles.Add(TextColName5)
                ts1.GridColumnStyles.Add(TextColName18)
                ts1.GridColumnStyles.Add(TextColName6)
                ts1.GridColumnStyles.Add(TextColName14)
                ts1.GridColumnStyles.Add(TextColName9)
                ts1.GridColumnStyles.Add(TextColName7)
            Case "11"
                ' buy shows 15 columns. It has scode after code, which order_m does not have, and
                ' dealdate/dealtime in place of odate/pdate/otime.
                ts1.MappingName = "buy"
                '==========================================================
                Dim TextColName1 As New DataGridTextBoxColumn
                ' code is the first buy column.
                With TextColName1
                    .HeaderText = "code"
                    .MappingName = "code"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName2 As New DataGridTextBoxColumn
                ' scode is second here, the column order_m lacks.
                With TextColName2
                    .HeaderText = "scode"
                    .MappingName = "scode"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName3 As New DataGridTextBoxColumn
                With TextColName3
                    .HeaderText = "ccode"
                    .MappingName = "ccode"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName4 As New DataGridTextBoxColumn
                With TextColName4
                    .HeaderText = "cname"
                    .MappingName = "cname"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName8 As New DataGridTextBoxColumn
                With TextColName8
                    .HeaderText = "pcode"
                    .MappingName = "pcode"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName9 As New DataGridTextBoxColumn
                With TextColName9
                    .HeaderText = "pname"
                    .MappingName = "pname"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName10 As New DataGridTextBoxColumn
                With TextColName10
                    .HeaderText = "pnorm"
                    .MappingName = "pnorm"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName14 As New DataGridTextBoxColumn
                With TextColName14
                    .HeaderText = "qnt"
                    .MappingName = "qnt"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName13 As New DataGridTextBoxColumn
                With TextColName13
                    .HeaderText = "price"
                    .MappingName = "price"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName6 As New DataGridTextBoxColumn
                With TextColName6
                    .HeaderText = "amount"
                    .MappingName = "amount"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName11 As New DataGridTextBoxColumn
                With TextColName11
                    .HeaderText = "tax"
                    .MappingName = "tax"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName26 As New DataGridTextBoxColumn
                With TextColName26
                    .HeaderText = "dc"
                    .MappingName = "dc"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName15 As New DataGridTextBoxColumn
                With TextColName15
                    .HeaderText = "total"
                    .MappingName = "total"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================

                Dim TextColName19 As New DataGridTextBoxColumn
                With TextColName19
                    .HeaderText = "dealdate"
                    .MappingName = "dealdate"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName20 As New DataGridTextBoxColumn
                With TextColName20
                    .HeaderText = "dealtime"
                    .MappingName = "dealtime"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                ts1.GridColumnStyles.Add(TextColName1)
                ts1.GridColumnStyles.Add(TextColName2)
                ts1.GridColumnStyles.Add(TextColName3)
                ts1.GridColumnStyles.Add(TextColName4)
                ts1.GridColumnStyles.Add(TextColName8)
                ts1.GridColumnStyles.Add(TextColName9)
                ts1.GridColumnStyles.Add(TextColName10)
                ts1.GridColumnStyles.Add(TextColName14)
                ts1.GridColumnStyles.Add(TextColName13)
                ts1.GridColumnStyles.Add(TextColName6)
                ts1.GridColumnStyles.Add(TextColName11)
                ts1.GridColumnStyles.Add(TextColName26)
                ts1.GridColumnStyles.Add(TextColName15)
                ts1.GridColumnStyles.Add(TextColName19)
                ts1.GridColumnStyles.Add(TextColName20)
            Case "12"
                ' sale has the same 15 mapping names as buy, in the same order. A column added to
                ' one of these two layouts is not added to the other.
                ts1.MappingName = "sale"
                '==========================================================
                Dim TextColName1 As New DataGridTextBoxColumn
                ' code is the first sale column.
                With TextColName1
                    .HeaderText = "code"
                    .MappingName = "code"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName2 As New DataGridTextBoxColumn
                ' scode is second, as in buy.
                With TextColName2
                    .HeaderText = "scode"
                    .MappingName = "scode"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName3 As New DataGridTextBoxColumn
                With TextColName3
                    .HeaderText = "ccode"
                    .MappingName = "ccode"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName4 As New DataGridTextBoxColumn
                With TextColName4
                    .HeaderText = "cname"
                    .MappingName = "cname"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName8 As New DataGridTextBoxColumn
                With TextColName8
                    .HeaderText = "pcode"
                    .MappingName = "pcode"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName9 As New DataGridTextBoxColumn
                With TextColName9
                    .HeaderText = "pname"
                    .MappingName = "pname"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName10 As New DataGridTextBoxColumn
                With TextColName10
                    .HeaderText = "pnorm"
                    .MappingName = "pnorm"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName11 As New DataGridTextBoxColumn
                With TextColName11
                    .HeaderText = "qnt"
                    .MappingName = "qnt"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName12 As New DataGridTextBoxColumn
                With TextColName12
                    .HeaderText = "price"
                    .MappingName = "price"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName13 As New DataGridTextBoxColumn
                With TextColName13
                    .HeaderText = "amount"
                    .MappingName = "amount"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName14 As New DataGridTextBoxColumn
                With TextColName14
                    .HeaderText = "tax"
                    .MappingName = "tax"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName15 As New DataGridTextBoxColumn
                With TextColName15
                    .HeaderText = "dc"
                    .MappingName = "dc"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName16 As New DataGridTextBoxColumn
                With TextColName16
                    .HeaderText = "total"
                    .MappingName = "total"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName17 As New DataGridTextBoxColumn
                With TextColName17
                    .HeaderText = "dealdate"
                    .MappingName = "dealdate"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName18 As New DataGridTextBoxColumn
                With TextColName18
                    .HeaderText = "dealtime"
                    .MappingName = "dealtime"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                ts1.GridColumnStyles.Add(TextColName1)
                ts1.GridColumnStyles.Add(TextColName2)
                ts1.GridColumnStyles.Add(TextColName3)
                ts1.GridColumnStyles.Add(TextColName4)
                ts1.GridColumnStyles.Add(TextColName8)
                ts1.GridColumnStyles.Add(TextColName9)
                ts1.GridColumnStyles.Add(TextColName10)
                ts1.GridColumnStyles.Add(TextColName11)
                ts1.GridColumnStyles.Add(TextColName12)
                ts1.GridColumnStyles.Add(TextColName13)
                ts1.GridColumnStyles.Add(TextColName14)
                ts1.GridColumnStyles.Add(TextColName15)
                ts1.GridColumnStyles.Add(TextColName16)
                ts1.GridColumnStyles.Add(TextColName17)
                ts1.GridColumnStyles.Add(TextColName18)
            Case "13"
                ' invn_chk shows seven columns.
                ts1.MappingName = "invn_chk"
                '==========================================================
                Dim TextColName1 As New DataGridTextBoxColumn
                ' code is the first invn_chk column.
                With TextColName1
                    .HeaderText = "code"
                    .MappingName = "code"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName2 As New DataGridTextBoxColumn
                ' dealdate is second, right after code.
                With TextColName2
                    .HeaderText = "dealdate"
                    .MappingName = "dealdate"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName3 As New DataGridTextBoxColumn
                With TextColName3
                    .HeaderText = "ocode"
                    .MappingName = "ocode"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName6 As New DataGridTextBoxColumn
                ' TextColName6 holds scode and is added fourth, before pcode in TextColName4.
                With TextColName6
                    .HeaderText = "scode"
                    .MappingName = "scode"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName4 As New DataGridTextBoxColumn
                With TextColName4
                    .HeaderText = "pcode"
                    .MappingName = "pcode"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName5 As New DataGridTextBoxColumn
                ' qnt is sixth.
                With TextColName5
                    .HeaderText = "qnt"
                    .MappingName = "qnt"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                Dim TextColName7 As New DataGridTextBoxColumn
                ' bigo is the seventh and last invn_chk column.
                With TextColName7
                    .HeaderText = "bigo"
                    .MappingName = "bigo"
                    .Width = CInt(Int(100 * g_dMulty))
                    .NullText = ""
                End With
                '==========================================================
                ts1.GridColumnStyles.Add(TextColName1)
                ts1.GridColumnStyles.Add(TextColName2)
                ts1.GridColumnStyles.Add(TextColName3)
                ts1.GridColumnStyles.Add(TextColName6)
                ts1.GridColumnStyles.Add(TextColName4)
                ts1.GridColumnStyles.Add(TextColName5)
                ts1.GridColumnStyles.Add(TextColName7)
        End Select

        ' This clear must run first, because the TableStyles collection rejects a second style
        ' with the same MappingName. Without it, choosing the same table twice would throw on the
        ' Add below. Clearing also drops the style of the previously chosen table, so DG1 only
        ' ever holds one style.
        DG1.TableStyles.Clear()
        ' The new style takes effect once a DataTable whose TableName matches its MappingName is
        ' bound to DG1.
        DG1.TableStyles.Add(ts1)

    End Sub


End Class
