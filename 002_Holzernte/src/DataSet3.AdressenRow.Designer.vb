Option Strict Off
Option Explicit On

Partial Public Class DataSet3
    Inherits Global.System.Data.DataSet
    
    Partial Public Class VorAdressenRow
        Inherits Global.System.Data.DataRow
        
        Private tableVorAdressen As VorAdressenDataTable
        
        Public Property BName() As String
            Get
                Try 
                    Return CType(Me(Me.tableVorAdressen.BNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVorAdressen.BNameColumn) = value
            End Set
        End Property
        
        Public Property Branche() As String
            Get
                Try 
                    Return CType(Me(Me.tableVorAdressen.BrancheColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVorAdressen.BrancheColumn) = value
            End Set
        End Property
        
        Public Property CMA() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableVorAdressen.CMAColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVorAdressen.CMAColumn) = value
            End Set
        End Property
        
        Public Property DIMAP() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableVorAdressen.DIMAPColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVorAdressen.DIMAPColumn) = value
            End Set
        End Property
        
        Public Property DLAE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVorAdressen.DLAEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVorAdressen.DLAEColumn) = value
            End Set
        End Property
        
        Public Property DLpz() As Short
            Get
                Try 
                    Return CType(Me(Me.tableVorAdressen.DLpzColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVorAdressen.DLpzColumn) = value
            End Set
        End Property
        
        Public Property Fax() As String
            Get
                Try 
                    Return CType(Me(Me.tableVorAdressen.FaxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVorAdressen.FaxColumn) = value
            End Set
        End Property
        
        Public Property FSC() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableVorAdressen.FSCColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVorAdressen.FSCColumn) = value
            End Set
        End Property
        
        Public Property FSCNr() As String
            Get
                Try 
                    Return CType(Me(Me.tableVorAdressen.FSCNrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVorAdressen.FSCNrColumn) = value
            End Set
        End Property
        
        Public Property IDAdrart() As Short
            Get
                Try 
                    Return CType(Me(Me.tableVorAdressen.IDAdrartColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVorAdressen.IDAdrartColumn) = value
            End Set
        End Property
        
        Public Property IDKomm() As Short
            Get
                Try 
                    Return CType(Me(Me.tableVorAdressen.IDKommColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVorAdressen.IDKommColumn) = value
            End Set
        End Property
        
        Public Property IMPFAD() As String
            Get
                Try 
                    Return CType(Me(Me.tableVorAdressen.IMPFADColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVorAdressen.IMPFADColumn) = value
            End Set
        End Property
        
        Public Property INAKT() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableVorAdressen.INAKTColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVorAdressen.INAKTColumn) = value
            End Set
        End Property
        
        Public Property KommAnz() As Single
            Get
                Try 
                    Return CType(Me(Me.tableVorAdressen.KommAnzColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVorAdressen.KommAnzColumn) = value
            End Set
        End Property
        
        Public Property KommDat() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVorAdressen.KommDatColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVorAdressen.KommDatColumn) = value
            End Set
        End Property
        
        Public Property Mail() As String
            Get
                Try 
                    Return CType(Me(Me.tableVorAdressen.MailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVorAdressen.MailColumn) = value
            End Set
        End Property
        
        Public Property Mobil() As String
            Get
                Try 
                    Return CType(Me(Me.tableVorAdressen.MobilColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVorAdressen.MobilColumn) = value
            End Set
        End Property
        
        Public Property MwSt() As Short
            Get
                Try 
                    Return CType(Me(Me.tableVorAdressen.MwStColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVorAdressen.MwStColumn) = value
            End Set
        End Property
        
        Public Property PAUSCH() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableVorAdressen.PAUSCHColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVorAdressen.PAUSCHColumn) = value
            End Set
        End Property
        
        Public Property PEFC() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableVorAdressen.PEFCColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVorAdressen.PEFCColumn) = value
            End Set
        End Property
        
        Public Property PEFCNr() As String
            Get
                Try 
                    Return CType(Me(Me.tableVorAdressen.PEFCNrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVorAdressen.PEFCNrColumn) = value
            End Set
        End Property
        
        Public Property PLZ() As String
            Get
                Try 
                    Return CType(Me(Me.tableVorAdressen.PLZColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVorAdressen.PLZColumn) = value
            End Set
        End Property
        
        Public Property RechnNr() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVorAdressen.RechnNrColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVorAdressen.RechnNrColumn) = value
            End Set
        End Property
        
        Public Property SHPFAD() As String
            Get
                Try 
                    Return CType(Me(Me.tableVorAdressen.SHPFADColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVorAdressen.SHPFADColumn) = value
            End Set
        End Property
        
        Public Property STID() As String
            Get
                Try 
                    Return CType(Me(Me.tableVorAdressen.STIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVorAdressen.STIDColumn) = value
            End Set
        End Property
        
        Public Property Teilort() As String
            Get
                Try 
                    Return CType(Me(Me.tableVorAdressen.TeilortColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVorAdressen.TeilortColumn) = value
            End Set
        End Property
        
        Public Property Tel() As String
            Get
                Try 
                    Return CType(Me(Me.tableVorAdressen.TelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVorAdressen.TelColumn) = value
            End Set
        End Property
        
        Public Property USTID() As String
            Get
                Try 
                    Return CType(Me(Me.tableVorAdressen.USTIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVorAdressen.USTIDColumn) = value
            End Set
        End Property
        
        Public Property WAER() As String
            Get
                Try 
                    Return CType(Me(Me.tableVorAdressen.WAERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVorAdressen.WAERColumn) = value
            End Set
        End Property
        
        Public Property WWW() As String
            Get
                Try 
                    Return CType(Me(Me.tableVorAdressen.WWWColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVorAdressen.WWWColumn) = value
            End Set
        End Property
        
        Public Property ZahlBD() As Short
            Get
                Try 
                    Return CType(Me(Me.tableVorAdressen.ZahlBDColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert kann nicht ermittelt werden, da er DBNull ist.", e)
                End Try
            End Get
            Set
                Me(Me.tableVorAdressen.ZahlBDColumn) = value
            End Set
        End Property
        
        Public Function IsSortierungNull() As Boolean
            Return Me.IsNull(Me.tableVorAdressen.SortierungColumn)
        End Function
        
        Public Sub SetSortierungNull()
            Me(Me.tableVorAdressen.SortierungColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsWBNameNull() As Boolean
            Return Me.IsNull(Me.tableVorAdressen.WBNameColumn)
        End Function
        
        Public Sub SetWBNameNull()
            Me(Me.tableVorAdressen.WBNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsWBVornameNull() As Boolean
            Return Me.IsNull(Me.tableVorAdressen.WBVornameColumn)
        End Function
        
        Public Sub SetWBVornameNull()
            Me(Me.tableVorAdressen.WBVornameColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsStaatNull() As Boolean
            Return Me.IsNull(Me.tableVorAdressen.StaatColumn)
        End Function
        
        Public Sub SetStaatNull()
            Me(Me.tableVorAdressen.StaatColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsOrtNull() As Boolean
            Return Me.IsNull(Me.tableVorAdressen.OrtColumn)
        End Function
        
        Public Sub SetOrtNull()
            Me(Me.tableVorAdressen.OrtColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsStrasseNull() As Boolean
            Return Me.IsNull(Me.tableVorAdressen.StrasseColumn)
        End Function
        
        Public Sub SetStrasseNull()
            Me(Me.tableVorAdressen.StrasseColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsAnredeNull() As Boolean
            Return Me.IsNull(Me.tableVorAdressen.AnredeColumn)
        End Function
        
        Public Sub SetAnredeNull()
            Me(Me.tableVorAdressen.AnredeColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsANWENDERNull() As Boolean
            Return Me.IsNull(Me.tableVorAdressen.ANWENDERColumn)
        End Function
        
        Public Sub SetANWENDERNull()
            Me(Me.tableVorAdressen.ANWENDERColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsBKtoNull() As Boolean
            Return Me.IsNull(Me.tableVorAdressen.BKtoColumn)
        End Function
        
        Public Sub SetBKtoNull()
            Me(Me.tableVorAdressen.BKtoColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsBLZNull() As Boolean
            Return Me.IsNull(Me.tableVorAdressen.BLZColumn)
        End Function
        
        Public Sub SetBLZNull()
            Me(Me.tableVorAdressen.BLZColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsBNameNull() As Boolean
            Return Me.IsNull(Me.tableVorAdressen.BNameColumn)
        End Function
        
        Public Sub SetBNameNull()
            Me(Me.tableVorAdressen.BNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsBrancheNull() As Boolean
            Return Me.IsNull(Me.tableVorAdressen.BrancheColumn)
        End Function
        
        Public Sub SetBrancheNull()
            Me(Me.tableVorAdressen.BrancheColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCMANull() As Boolean
            Return Me.IsNull(Me.tableVorAdressen.CMAColumn)
        End Function
        
        Public Sub SetCMANull()
            Me(Me.tableVorAdressen.CMAColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsDIMAPNull() As Boolean
            Return Me.IsNull(Me.tableVorAdressen.DIMAPColumn)
        End Function
        
        Public Sub SetDIMAPNull()
            Me(Me.tableVorAdressen.DIMAPColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsDLAENull() As Boolean
            Return Me.IsNull(Me.tableVorAdressen.DLAEColumn)
        End Function
        
        Public Sub SetDLAENull()
            Me(Me.tableVorAdressen.DLAEColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsDLpzNull() As Boolean
            Return Me.IsNull(Me.tableVorAdressen.DLpzColumn)
        End Function
        
        Public Sub SetDLpzNull()
            Me(Me.tableVorAdressen.DLpzColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsFaxNull() As Boolean
            Return Me.IsNull(Me.tableVorAdressen.FaxColumn)
        End Function
        
        Public Sub SetFaxNull()
            Me(Me.tableVorAdressen.FaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsFSCNull() As Boolean
            Return Me.IsNull(Me.tableVorAdressen.FSCColumn)
        End Function
        
        Public Sub SetFSCNull()
            Me(Me.tableVorAdressen.FSCColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsFSCNrNull() As Boolean
            Return Me.IsNull(Me.tableVorAdressen.FSCNrColumn)
        End Function
        
        Public Sub SetFSCNrNull()
            Me(Me.tableVorAdressen.FSCNrColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsIDAdrartNull() As Boolean
            Return Me.IsNull(Me.tableVorAdressen.IDAdrartColumn)
        End Function
        
        Public Sub SetIDAdrartNull()
            Me(Me.tableVorAdressen.IDAdrartColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsIDKommNull() As Boolean
            Return Me.IsNull(Me.tableVorAdressen.IDKommColumn)
        End Function
        
        Public Sub SetIDKommNull()
            Me(Me.tableVorAdressen.IDKommColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsIMPFADNull() As Boolean
            Return Me.IsNull(Me.tableVorAdressen.IMPFADColumn)
        End Function
        
        Public Sub SetIMPFADNull()
            Me(Me.tableVorAdressen.IMPFADColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsINAKTNull() As Boolean
            Return Me.IsNull(Me.tableVorAdressen.INAKTColumn)
        End Function
        
        Public Sub SetINAKTNull()
            Me(Me.tableVorAdressen.INAKTColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKommAnzNull() As Boolean
            Return Me.IsNull(Me.tableVorAdressen.KommAnzColumn)
        End Function
        
        Public Sub SetKommAnzNull()
            Me(Me.tableVorAdressen.KommAnzColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsKommDatNull() As Boolean
            Return Me.IsNull(Me.tableVorAdressen.KommDatColumn)
        End Function
        
        Public Sub SetKommDatNull()
            Me(Me.tableVorAdressen.KommDatColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsMailNull() As Boolean
            Return Me.IsNull(Me.tableVorAdressen.MailColumn)
        End Function
        
        Public Sub SetMailNull()
            Me(Me.tableVorAdressen.MailColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsMobilNull() As Boolean
            Return Me.IsNull(Me.tableVorAdressen.MobilColumn)
        End Function
        
        Public Sub SetMobilNull()
            Me(Me.tableVorAdressen.MobilColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsMwStNull() As Boolean
            Return Me.IsNull(Me.tableVorAdressen.MwStColumn)
        End Function
        
        Public Sub SetMwStNull()
            Me(Me.tableVorAdressen.MwStColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsPAUSCHNull() As Boolean
            Return Me.IsNull(Me.tableVorAdressen.PAUSCHColumn)
        End Function
        
        Public Sub SetPAUSCHNull()
            Me(Me.tableVorAdressen.PAUSCHColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsPEFCNull() As Boolean
            Return Me.IsNull(Me.tableVorAdressen.PEFCColumn)
        End Function
        
        Public Sub SetPEFCNull()
            Me(Me.tableVorAdressen.PEFCColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsPEFCNrNull() As Boolean
            Return Me.IsNull(Me.tableVorAdressen.PEFCNrColumn)
        End Function
        
        Public Sub SetPEFCNrNull()
            Me(Me.tableVorAdressen.PEFCNrColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsPLZNull() As Boolean
            Return Me.IsNull(Me.tableVorAdressen.PLZColumn)
        End Function
        
        Public Sub SetPLZNull()
            Me(Me.tableVorAdressen.PLZColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsRechnNrNull() As Boolean
            Return Me.IsNull(Me.tableVorAdressen.RechnNrColumn)
        End Function
        
        Public Sub SetRechnNrNull()
            Me(Me.tableVorAdressen.RechnNrColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSHPFADNull() As Boolean
            Return Me.IsNull(Me.tableVorAdressen.SHPFADColumn)
        End Function
        
        Public Sub SetSHPFADNull()
            Me(Me.tableVorAdressen.SHPFADColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSTIDNull() As Boolean
            Return Me.IsNull(Me.tableVorAdressen.STIDColumn)
        End Function
        
        Public Sub SetSTIDNull()
            Me(Me.tableVorAdressen.STIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTeilortNull() As Boolean
            Return Me.IsNull(Me.tableVorAdressen.TeilortColumn)
        End Function
        
        Public Sub SetTeilortNull()
            Me(Me.tableVorAdressen.TeilortColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsTelNull() As Boolean
            Return Me.IsNull(Me.tableVorAdressen.TelColumn)
        End Function
        
        Public Sub SetTelNull()
            Me(Me.tableVorAdressen.TelColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsUSTIDNull() As Boolean
            Return Me.IsNull(Me.tableVorAdressen.USTIDColumn)
        End Function
        
        Public Sub SetUSTIDNull()
            Me(Me.tableVorAdressen.USTIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsWAERNull() As Boolean
            Return Me.IsNull(Me.tableVorAdressen.WAERColumn)
        End Function
        
        Public Sub SetWAERNull()
            Me(Me.tableVorAdressen.WAERColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsWWWNull() As Boolean
            Return Me.IsNull(Me.tableVorAdressen.WWWColumn)
        End Function
        
        Public Sub SetWWWNull()
            Me(Me.tableVorAdressen.WWWColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsZahlBDNull() As Boolean
            Return Me.IsNull(Me.tableVorAdressen.ZahlBDColumn)
        End Function
        
        Public Sub SetZahlBDNull()
            Me(Me.tableVorAdressen.ZahlBDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class VorAdressenRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As VorAdressenRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As VorAdressenRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
    End Class
    
End Class
