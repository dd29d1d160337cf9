' Loads one account row from Master_Account by its ID and copies its columns into the form's
' controls and fields. The form is cleared and LoadMode runs before the query, and DISABLE(False)
' is called only after every field has been filled. Optional columns sit in small Try blocks, so
' one that is missing or fails skips the rest of its own block but not later ones. An error
' anywhere else, such as an ID with no matching row, ends up in the outer Catch, which clears the
' form again and sets IdStatus back to True.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient


Partial Public Class ACCOUNT_INFO
    Inherits System.Windows.Forms.Form

    Sub SupplierView(ByVal AccountID As String)
        Clear("")

        Try
            LoadMode()

            Dim Dt As Object
            ' Apostrophes in the ID are doubled and the literal carries the N prefix, so an ID
            ' such as O'Neil is sent as N'O''Neil'. Dt is typed Object, so every member below is
            ' late-bound.
            Dt = General_Class.Get_Datatable("Select * From Master_Account Where ID=N'" & Replace(AccountID, "'", "''") & "'")
            ''''''''''''''''''''Table Account''''''''''''''''''''''''''''''''''''''
            Try
                ' IdStatus is False only while IDTxt is assigned; the outer Catch also resets it,
                ' so a failure cannot leave it False.
                IdStatus = False
                IDTxt.Text = Dt.Rows(0).Item("ID").ToString
                IdStatus = True
                ' Parent is copied only when GroupNameTxt.Tag is empty, so a group already set
                ' through the Tag is kept. A Tag of Nothing also counts as empty here.
                If GroupNameTxt.Tag = "" Then GroupNameTxt.Text = Dt.Rows(0).Item("Parent").ToString
                ' These columns have no DBNull check, so a null in any of them goes to the outer
                ' Catch and clears the whole form.
                NameTxt.Text = Dt.Rows(0).Item("Name")
                ShortNameTxt.Text = Dt.Rows(0).Item("ShortName")
                FullNameTxt.Text = Dt.Rows(0).Item("FullName")
                DescriptionTxt.Text = Dt.Rows(0).Item("Description")
                PartyTypeTxt.Text = Dt.Rows(0).Item("PartyType")
                ' A failure here skips the rest of the block; for example, a null City leaves
                ' District through pin unfilled.
                Try
                    Streettxt.Text = Dt.Rows(0).Item("Street")
                    Address1Txt.Text = Dt.Rows(0).Item("Address1")
                    Address2Txt.Text = Dt.Rows(0).Item("Address2")
                    CityTxt.Text = Dt.Rows(0).Item("City")
                    Districttxt.Text = Dt.Rows(0).Item("District")
                    StateTxt.Text = Dt.Rows(0).Item("State")
                    CountryTxt.Text = Dt.Rows(0).Item("Country")
                    DrugLicenceNOTxt.Text = Dt.Rows(0).Item("DrugLicenceNO")
                    RegisterNOTxt.Text = Dt.Rows(0).Item("RegisterNo")

                    TINTxt.Text = Dt.Rows(0).Item("TIN")
                    CSTTxt.Text = Dt.Rows(0).Item("CST")
                    TPin.Text = Dt.Rows(0).Item("pin")


                Catch ex As Exception

                End Try
                Try
                    If Not IsDBNull(Dt.Rows(0).Item("Religion")) Then
                        ReligionTxt.Text = Dt.Rows(0).Item("Religion")
                    End If
                Catch ex As Exception

                End Try

                ' MaritalStatus is stored in a field, not a control, and a null becomes an empty
                ' string.
                If IsDBNull(Dt.Rows(0).Item("MaritalStatus")) Then
                    MaritalStatus = ""
                Else
                    MaritalStatus = Dt.Rows(0).Item("MaritalStatus")
                End If
                Phone1Txt.Text = Dt.Rows(0).Item("Phone1")
                If Not IsDBNull(Dt.Rows(0).Item("Phone2")) Then
                    Phone2Txt.Text = Dt.Rows(0).Item("Phone2")
                End If
                Try
                    EmailID1Txt.Text = Dt.Rows(0).Item("EmailID1")
                    EmailID2Txt.Text = Dt.Rows(0).Item("EmailID2")
                Catch ex As Exception

                End Try
                If Not IsDBNull(Dt.Rows(0).Item("DateofBirth")) Then
                    Try
                        ' The Tag keeps month-first order and the Text day-first; 5 March 2001
                        ' gives the Tag "03/05/2001" and the Text "05/03/2001".
                        DOBTxt.Tag = Format(Dt.Rows(0).Item("DateofBirth"), "MM/dd/yyyy")
                        DOBTxt.Text = Format(Dt.Rows(0).Item("DateofBirth"), "dd/MM/yyyy")
                    Catch ex As Exception

                    End Try
                End If
                If Not IsDBNull(Dt.Rows(0).Item("DateOfJoin")) Then
                    Try
                        DateOfJoinTxt.Text = Dt.Rows(0).Item("DateOfJoin")
                    Catch ex As Exception

                    End Try
                End If
                If Not IsDBNull(Dt.Rows(0).Item("PriceList")) Then
                    PriceListTxt.Text = Dt.Rows(0).Item("PriceList")
                End If
                If Not IsDBNull(Dt.Rows(0).Item("PointsID")) Then
                    Try
                        PointsIDTxt.Text = Dt.Rows(0).Item("PointsID")
                    Catch ex As Exception

                    End Try

                End If

                If Not IsDBNull(Dt.Rows(0).Item("Discount")) Then
                    DiscountTxt.Text = Dt.Rows(0).Item("Discount")
                End If
                Try
                    BasicSalaryTxt.Text = Dt.Rows(0).Item("BasicSalary")
                    DebitlimitTxt.Text = Dt.Rows(0).Item("DebitLimit")
                    CreditLimitTxt.Text = Dt.Rows(0).Item("CreditLimit")
                    DateofreleaveTxt.Text = Dt.Rows(0).Item("Dateofreleave")
                    EmployeeIDTxt.Text = Dt.Rows(0).Item("EmployeeID")
                Catch ex As Exception

                End Try


                Try
                    ' Val keeps only the leading number, so "30 days" gives 30 and text with no
                    ' leading digits gives 0.
                    DuedaysTxt.Text = Val(Dt.Rows(0).ITem("Duedays"))
                Catch ex As Exception

                End Try
                ' The file names are shown only when the matching image column is not null.
                If Not IsDBNull(Dt.Rows(0).Item("ResumeIMG")) Then
                    ResumeNameTxt.Text = Dt.Rows(0).Item("ResumeName")
                End If
                If Not IsDBNull(Dt.Rows(0).Item("Proof1IMG")) Then
                    Proof1NameTxt.Text = Dt.Rows(0).Item("Proof1Name")
                End If
                If Not IsDBNull(Dt.Rows(0).Item("Proof2IMG")) Then
                    Proof2Nametxt.Text = Dt.Rows(0).Item("Proof2Name")
                End If

                UserTypeTxt.Text = Dt.Rows(0).Item("UserType").ToString

                If Not IsDBNull(Dt.Rows(0).Item("Image")) Then
                    ' ImageName is kept in AccessibleName next to the picture.
                    TImage.Image = (General_Class.Get_Image(Dt.Rows(0).Item("Image")))
                    TImage.AccessibleName = Dt.Rows(0).Item("ImageName")
                End If
                DISABLE(False)
            Finally

                ' Dt is disposed whether or not filling the controls succeeded.
                If Dt IsNot Nothing Then CType(Dt, IDisposable).Dispose()
            End Try

            Return
        Catch ex As Exception
            Clear("")
            IdStatus = True
        End Try


    End Sub




End Class
