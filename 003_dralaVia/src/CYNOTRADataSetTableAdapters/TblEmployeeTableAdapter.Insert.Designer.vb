Option Strict Off
Option Explicit On

Namespace CYNOTRADataSetTableAdapters
    
    Partial Public Class TblEmployeeTableAdapter
        Inherits Global.System.ComponentModel.Component

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert( _
                    ByVal ACTIVE As String,  _
                    ByVal PAYCODE As String,  _
                    ByVal EMPNAME As String,  _
                    ByVal GUARDIANNAME As String,  _
                    ByVal DateOFBIRTH As Global.System.Nullable(Of Date),  _
                    ByVal DateOFJOIN As Global.System.Nullable(Of Date),  _
                    ByVal PRESENTCARDNO As String,  _
                    ByVal COMPANYCODE As String,  _
                    ByVal DEPARTMENTCODE As String,  _
                    ByVal CAT As String,  _
                    ByVal SEX As String,  _
                    ByVal ISMARRIED As String,  _
                    ByVal BUS As String,  _
                    ByVal QUALIFICATION As String,  _
                    ByVal EXPERIENCE As String,  _
                    ByVal DESIGNATION As String,  _
                    ByVal ADDRESS1 As String,  _
                    ByVal PINCODE1 As String,  _
                    ByVal TELEPHONE1 As String,  _
                    ByVal E_MAIL1 As String,  _
                    ByVal ADDRESS2 As String,  _
                    ByVal PINCODE2 As String,  _
                    ByVal TELEPHONE2 As String,  _
                    ByVal BLOODGROUP As String,  _
                    ByVal EMPPHOTO As String,  _
                    ByVal EMPSIGNATURE As String,  _
                    ByVal DivisionCode As String,  _
                    ByVal GradeCode As String,  _
                    ByVal Leavingdate As Global.System.Nullable(Of Date),  _
                    ByVal LeavingReason As String,  _
                    ByVal VehicleNo As String,  _
                    ByVal PFNO As String,  _
                    ByVal PF_NO As Global.System.Nullable(Of Decimal),  _
                    ByVal ESINO As String,  _
                    ByVal AUTHORISEDMACHINE As String,  _
                    ByVal EMPTYPE As String,  _
                    ByVal BankAcc As String,  _
                    ByVal bankCODE As String,  _
                    ByVal Reporting1 As String,  _
                    ByVal Reporting2 As String,  _
                    ByVal BRANCHCODE As String,  _
                    ByVal DESPANSARYCODE As String,  _
                    ByVal ValidityStartDate As Global.System.Nullable(Of Date),  _
                    ByVal ValidityEndDate As Global.System.Nullable(Of Date),  _
                    ByVal EmployeeGroupId As String,  _
                    ByVal LastModifiedBy As String,  _
                    ByVal LastModifiedDate As Global.System.Nullable(Of Date)) As Integer
            If (ACTIVE Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(ACTIVE,String)
            End If
            If (PAYCODE Is Nothing) Then
                Throw New Global.System.ArgumentNullException("PAYCODE")
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(PAYCODE,String)
            End If
            If (EMPNAME Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(EMPNAME,String)
            End If
            If (GUARDIANNAME Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(GUARDIANNAME,String)
            End If
            If (DateOFBIRTH.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(DateOFBIRTH.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (DateOFJOIN.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(DateOFJOIN.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (PRESENTCARDNO Is Nothing) Then
                Throw New Global.System.ArgumentNullException("PRESENTCARDNO")
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(PRESENTCARDNO,String)
            End If
            If (COMPANYCODE Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(COMPANYCODE,String)
            End If
            If (DEPARTMENTCODE Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(DEPARTMENTCODE,String)
            End If
            If (CAT Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(CAT,String)
            End If
            If (SEX Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(SEX,String)
            End If
            If (ISMARRIED Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(ISMARRIED,String)
            End If
            If (BUS Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(BUS,String)
            End If
            If (QUALIFICATION Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(QUALIFICATION,String)
            End If
            If (EXPERIENCE Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(EXPERIENCE,String)
            End If
            If (DESIGNATION Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(DESIGNATION,String)
            End If
            If (ADDRESS1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(ADDRESS1,String)
            End If
            If (PINCODE1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(PINCODE1,String)
            End If
            If (TELEPHONE1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(TELEPHONE1,String)
            End If
            If (E_MAIL1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(E_MAIL1,String)
            End If
            If (ADDRESS2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(ADDRESS2,String)
            End If
            If (PINCODE2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(PINCODE2,String)
            End If
            If (TELEPHONE2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(TELEPHONE2,String)
            End If
            If (BLOODGROUP Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(BLOODGROUP,String)
            End If
            If (EMPPHOTO Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(EMPPHOTO,String)
            End If
            If (EMPSIGNATURE Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(EMPSIGNATURE,String)
            End If
            If (DivisionCode Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(DivisionCode,String)
            End If
            If (GradeCode Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(GradeCode,String)
            End If
            If (Leavingdate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(Leavingdate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (LeavingReason Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(LeavingReason,String)
            End If
            If (VehicleNo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(VehicleNo,String)
            End If
            If (PFNO Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(PFNO,String)
            End If
            If (PF_NO.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(PF_NO.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (ESINO Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(ESINO,String)
            End If
            If (AUTHORISEDMACHINE Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(AUTHORISEDMACHINE,String)
            End If
            If (EMPTYPE Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(EMPTYPE,String)
            End If
            If (BankAcc Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(BankAcc,String)
            End If
            If (bankCODE Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(bankCODE,String)
            End If
            If (Reporting1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(Reporting1,String)
            End If
            If (Reporting2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(Reporting2,String)
            End If
            If (BRANCHCODE Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(BRANCHCODE,String)
            End If
            If (DESPANSARYCODE Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(DESPANSARYCODE,String)
            End If
            If (ValidityStartDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(ValidityStartDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (ValidityEndDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(ValidityEndDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (EmployeeGroupId Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(EmployeeGroupId,String)
            End If
            If (LastModifiedBy Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(LastModifiedBy,String)
            End If
            If (LastModifiedDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(LastModifiedDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function

    End Class

End Namespace
