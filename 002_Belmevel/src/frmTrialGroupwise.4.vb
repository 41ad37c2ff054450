' Rebuilds a working copy of the group master under the name in lTempTblName, adds level and root
' columns, and fills them by calling SetGroupLevel for each root code from 1 to 6. It then
' recreates a view named V_ plus that table name, which lists group rows and ledger rows from
' Zztrialbalance for the current sysip together. Each step runs as a separate SQL statement
' through ExecuteBCA.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class frmTrialGroupwise
    Inherits System.Windows.Forms.Form

    Private Sub Pro_PrintAllLedger()
        ' Error number 5 resumes at the next statement, so only that step is skipped; any other
        ' error shows its description and number and ends the procedure.
        On Error GoTo VBErrorHandler
        ' Select Into fails when the target table exists, so the old copy is dropped first.
        gStrSql = "Drop Table " & lTempTblName
        ExecuteBCA("A", gStrSql)
        gStrSql = "Select * Into " & lTempTblName & " From GroupMst"
        ExecuteBCA("B", gStrSql)
        ' Select Into copies only GroupMst's columns, so the level and root columns are added
        ' afterwards.
        gStrSql = "Alter Table " & lTempTblName & " Add GrpLevel Int"
        ExecuteBCA("", gStrSql)
        gStrSql = "Alter Table " & lTempTblName & " Add GrpRoot Int"
        ExecuteBCA("", gStrSql)

        ' Every group starts at level 1 with root 0.
        gStrSql = "Update " & lTempTblName & " Set GrpLevel=1"
        ExecuteBCA("", gStrSql)
        gStrSql = "Update " & lTempTblName & " Set GrpRoot=0"
        ExecuteBCA("", gStrSql)
        ' Codes 1 to 6 become their own roots; for example, code 3 gets GrpRoot 3.
        gStrSql = "Update " & lTempTblName & " Set GrpRoot=Code Where Code<=6 and Code>0"
        ExecuteBCA("C", gStrSql)
        ' Called after the root codes are set, once for each root in ascending order.
        SetGroupLevel(lTempTblName, 1, 1, 1)
        SetGroupLevel(lTempTblName, 2, 2, 1)
        SetGroupLevel(lTempTblName, 3, 3, 1)
        SetGroupLevel(lTempTblName, 4, 4, 1)
        SetGroupLevel(lTempTblName, 5, 5, 1)
        SetGroupLevel(lTempTblName, 6, 6, 1)


        ' Create View fails if the view exists, so it is dropped first.
        gStrSql = "Drop View V_" & lTempTblName
        ExecuteBCA("A", gStrSql)
        gStrSql = "Create View V_" & lTempTblName & " as "
        ' Group rows (LType 'G') turn zero amounts into empty text and show closing credit
        ' negated. Ledger rows (LType 'L') sit one level below their group, so a ledger under a
        ' level-2 group gets level 3. Quotes in sysip are doubled so it stays one SQL literal.
        gStrSql = gStrSql & "select '---' as AltCode,g.name ,case when G.debitcl = 0 then '' else " _
       & "cast(convert(decimal(18,2),G.debitcl) as Varchar(20)) end AS Debit   " _
       & ",case when G.creditcl = 0 then '' else cast(convert(decimal(18,2),G.creditcl * -1) as" _
       & " Varchar(20)) end AS Credit   ,case when SUM(g.debitop) <> 0 then convert(nvarchar,SUM(g.debitop)) else '' end as debitabop  , case when SUM(g.creditop) <> 0 then convert" _
       & "(nvarchar,SUM(g.creditop)) else '' end as creditabop  ,case when SUM(g.debittrn) <> 0 th" _
       & "en convert(nvarchar,SUM(g.debittrn)) else '' end AS Debittrn,   case when sum(g.creditt" _
       & "rn) <> 0 then convert(nvarchar,SUM(g.credittrn)) else '' end AS Credittrn  ,G.Code, '' a" _
       & "s Slcd,Under as groupcode,'G' as LType,GrpRoot as RootCode,GrpLevel,grouporder  FROM " + lTempTblName + " g  " _
       & "Where (abs(g.balance)+debittrn+credittrn+abs(g.debitOP)+abs(g.creditOP)+abs(g.debitCL)+" _
       & "abs(g.creditCL) <> 0  Or g.Name Is Null)   group by G.creditcl,G.debitcl,g.code,g.Unde" _
       & "r,GrpLevel,GroupOrder,g.name,grproot  " _
       & "Union  select z.code as AltCode,z.name, case when z.debit = 0 then '' else cast(convert" _
       & "(decimal(18,2),z.debit) as Varchar(15)) end as Debit, case when z.Credit = 0 then '' els" _
       & "e cast(convert(decimal(18,2),z.Credit) as Varchar(15)) end as Credit, case when z.debita" _
       & "bop = 0 then '' else cast(convert(decimal(18,2),z.debitabop) as Varchar(15)) end as Debi" _
       & "tabop, case when z.Creditabop = 0 then '' else cast(convert(decimal(18,2),z.Creditabop)" _
       & " as Varchar(15)) end as Creditabop, case when z.debittrn = 0 then '' else cast(convert(d" _
       & "ecimal(18,2),z.debittrn) as Varchar(15)) end as Debittrn, case when z.Credittrn = 0 then" _
       & " '' else cast(convert(decimal(18,2),z.Credittrn) as Varchar(15)) end as Credittrn, z.acn" _
       & "o as Code,z.openingdc as Slcd,z.groupcode,'L' as LType,z.RootCode,t.GrpLevel+1,t.grouporder from Zztrialbalance z Inner Join " + lTempTblName + " t " _
       & " On (z.groupcode=t.Code)  where z.sysip = '" + Replace(sysip, "'", "''") + "' and ((abs(z.credit)+abs(z.debit)+abs(z.deb" _
       & "itabop)+abs(z.creditabop)+abs(z.debittrn)+abs(z.credittrn)) <> 0 or z.name is null)"

        ExecuteBCA("A", gStrSql)
        Exit Sub
VBErrorHandler:
        Select Case Err.Number
            Case 5
                Resume Next
            Case Else
                MsgBox(Err.Description & " " & Err.Number)
        End Select
    End Sub

End Class
