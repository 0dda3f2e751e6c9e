' Supplies the bank-account entity's plumbing for the LLBLGen Pro runtime: per-field custom
' property tables, the links to its single Account and Bank parents, a keyed fetch, and ready-made
' prefetch path elements for its child and many-to-many collections. SetupCustomPropertyHashtables
' fills the shared dictionaries that CustomProperties later hands out. The SetupSync/DesetupSync
' pairs keep _account and _bank attached through a property-changed handler and the relation keyed
' on StrAccountId or StrBankId. When the parent instance changes, the old one is detached before
' the new one is stored. Fetch writes the key into the field set and lets the DAO from
' CreateDAOInstance load the row, optionally with prefetch elements built by the getters at the
' end.
Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses.Validation
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses


Namespace EntityClasses
	Partial Public MustInherit Class BankAccountEntityBase
		Inherits CommonEntityBase

		''' <summary> Sets up the custom properties for this entity and its fields</summary>
        Private Shared Sub SetupCustomPropertyHashtables()
            ' Both shared dictionaries are replaced outright, so a second call drops anything
            ' stored earlier, and until the first call CustomProperties returns Nothing. The
            ' entity-level dictionary is left empty here; only the per-field map gets entries.
            _customProperties = New Dictionary(Of String, String)()
            _fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
            Dim fieldHashtable As Dictionary(Of String, String) = Nothing
            ' A fresh dictionary is made before each Add, so no two fields share one table and an
            ' entry stored for one field never shows up under another.
            fieldHashtable = New Dictionary(Of String, String)()
            ' Dictionary.Add throws ArgumentException on a repeated key, so each of the 16 field
            ' names may appear only once. An added or renamed field needs its own pair of lines
            ' below.
            _fieldsCustomProperties.Add("CntId", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("IntFiscalYear", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrBankAccountId", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrBankId", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrBankBranch", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrDescriptionEn", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrDescriptionAr", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrAccountId", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrAccountNumber", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("DecOpeningBalance", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("DtmOpeningBalanceDate", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("SintRecVer", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("DtmDateEntered", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrUserName", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrTerminalName", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrVer", fieldHashtable)
        End Sub

		''' <summary> Removes sync logic for member _account</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncAccount(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The arguments name Account as the property on this side and BankAccount on the
			' other, the relation over StrAccountId, and StrAccountId's index as the only FK field
			' to reset when resetFKFields is True. The handler is a new delegate, but .NET
			' delegates compare equal by target and method, so it matches the one attached in
			' SetupSyncAccount.
			Me.PerformDesetupSyncRelatedEntity( _account, New PropertyChangedEventHandler(AddressOf OnAccountPropertyChanged ), "Account", Relations.AccountEntityUsingStrAccountId, True, signalRelatedEntity, "BankAccount", resetFKFields, New Integer() { CInt(BankAccountFieldIndex.StrAccountId) } )
			' Cleared only after the library call, because that call still needs the old instance
			' in order to unhook it.
			_account = Nothing
		End Sub
				''' <summary> setups the sync logic for member _account</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncAccount(ByVal relatedEntity As IEntity)
			' Reference comparison. Passing the instance already held does nothing: no handler is
			' detached and re-attached, and StrAccountId is not reset.
			If (Not _account Is relatedEntity) Then
				' The old parent must be released while _account still points to it. Both flags
				' are True, so the old Account is signalled and StrAccountId is reset before the
				' new parent is stored.
				DesetupSyncAccount(True, True)
				' CType throws InvalidCastException when relatedEntity is not an AccountEntity;
				' Nothing casts to Nothing.
				_account = CType(relatedEntity, AccountEntity)
				' _alreadyFetchedAccount is passed with its current value; this method does not
				' change it. The empty string array means no extra property names are handed over.
				PerformSetupSyncRelatedEntity( _account, New PropertyChangedEventHandler(AddressOf OnAccountPropertyChanged), "Account", Relations.AccountEntityUsingStrAccountId, True, _alreadyFetchedAccount, New String() { } )
			End If
		End Sub

		''' <summary> Handles property changed events of _account</summary>
		Private Sub OnAccountPropertyChanged( ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			Dim propertyName As String = e.PropertyName
		End Sub
				''' <summary> Removes sync logic for member _bank</summary>
		''' <param name="signalRelatedEntity">If set to true, it will call the related entity's UnsetRelatedEntity method</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncBank(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' Mirror of DesetupSyncAccount for the Bank parent. Here the relation runs over
			' StrBankId, and that field's index is the one reset when resetFKFields is True.
			Me.PerformDesetupSyncRelatedEntity( _bank, New PropertyChangedEventHandler( AddressOf OnBankPropertyChanged ), "Bank", Relations.BankEntityUsingStrBankId, True, signalRelatedEntity, "BankAccount", resetFKFields, New Integer() { CInt(BankAccountFieldIndex.StrBankId) } )
			' As with _account, cleared only after the library call has used the old instance.
			_bank = Nothing
		End Sub
				''' <summary> setups the sync logic for member _bank</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncBank(ByVal relatedEntity As IEntity)
			' Same reference check as SetupSyncAccount, so re-assigning the current Bank leaves
			' StrBankId untouched.
			If (Not _bank Is relatedEntity) Then
				' Detach first, while _bank still holds the old parent; both flags True signal it
				' and reset StrBankId.
				DesetupSyncBank(True, True)
				' Throws InvalidCastException for anything that is not a BankEntity.
				_bank = CType(relatedEntity, BankEntity)
				PerformSetupSyncRelatedEntity( _bank, New PropertyChangedEventHandler(AddressOf OnBankPropertyChanged), "Bank", Relations.BankEntityUsingStrBankId, True, _alreadyFetchedBank, New String() { } )
			End If
		End Sub

		''' <summary> Handles property changed events of _bank</summary>
		Private Sub OnBankPropertyChanged( ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
			Dim propertyName As String = e.PropertyName
		End Sub

		''' <summary> Fetches the contents of this entity from the persistent storage.</summary>
		Private Function Fetch(ByVal strBankAccountId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			' There is no Catch, so exceptions from the DAO reach the caller. The Finally still
			' runs OnFetchComplete, so the OnFetch and OnFetchComplete hooks always come in pairs.
			Try
				OnFetch()
				Dim dao As IDao = Me.CreateDAOInstance()
                ' The key goes into field position 2 by a forced write, which sets the value
                ' directly instead of through the normal property setter. FetchExisting then has
                ' the key it looks the row up by.
                CType(Fields.Item(2), IEntityFieldCore).ForcedCurrentValueWrite(strBankAccountId)
                ' The entity's current Transaction is passed along, so the read joins it when one
                ' is set. A prefetch path built from the getters below loads related collections
                ' in the same call.
                dao.FetchExisting(Me, Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' A missing row raises no error here. The state is simply not Fetched and False
				' comes back: for example, an unknown strBankAccountId yields False, not an
				' exception.
				Return (Me.Fields.State = SD.LLBLGen.Pro.ORMSupportClasses.EntityState.Fetched)
			Finally
				OnFetchComplete()
			End Try
		End Function

		''' <summary> Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			' Code in the base class asks for a DAO through this override instead of naming a
			' type, and gets the bank-account DAO, as Fetch above does.
			Return DAOFactory.CreateBankAccountDAO()
		End Function

		''' <summary> Creates a new instance of the factory related to this entity </summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			' A new factory object is made on every call; none is cached.
			Return New BankAccountEntityFactory() 
		End Function

#Region "Related Entity accessors"

#Region "PrefetchPath - API Plus"

        Public Shared ReadOnly Property Relations() As BankAccountRelations
            Get
                ' A new BankAccountRelations object is built on every read. Each many-to-many
                ' getter below reads it once to pick the relation it aliases.
                Return New BankAccountRelations()
            End Get
        End Property
        Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
            Get
                ' Returns the shared dictionary itself, not a copy, so a caller that changes it
                ' changes it for every BankAccount entity. It is Nothing until
                ' SetupCustomPropertyHashtables has run.
                Return _customProperties
            End Get
        End Property
#End Region
        ''' <summary>
        ''' Each getter builds a new element around a new, empty collection. Every read therefore
        ''' yields an independent element that can be added to a prefetch path and configured
        ''' without affecting other reads. Indexing with (0) fails if GetRelationsForField returns
        ''' no relation for the name.
        ''' </summary>
        Public Shared ReadOnly Property PrefetchPathAccountCheque() As IPrefetchPathElement
            Get
                ' By argument position, BankAccountEntity is this entity's type and the next one is the
                ' type of the entity being fetched. The 0 that follows is the maximum row
                ' count, meaning no limit. The three Nothing values are the sorter, filter and
                ' filter relations. Only the first relation for the field is used, which is enough
                ' for a direct one-to-many link.
                Return New PrefetchPathElement(New AccountChequeCollection(), _
                                               CType(GetRelationsForField("AccountCheque")(0), IEntityRelation), _
                                               CInt(EntityType.BankAccountEntity), _
                                               CInt(EntityType.AccountChequeEntity), 0, _
                                               Nothing, Nothing, Nothing, "AccountCheque", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
            End Get
        End Property
        Public Shared ReadOnly Property PrefetchPathBankDeposit() As IPrefetchPathElement
            Get
                ' Same shape as the cheque path. The literal BankDeposit is used both for the
                ' relation lookup and as the property name, so the two must change together when
                ' renamed.
                Return New PrefetchPathElement(New BankDepositCollection(), _
                                               CType(GetRelationsForField("BankDeposit")(0), IEntityRelation), _
                                               CInt(EntityType.BankAccountEntity), _
                                               CInt(EntityType.BankDepositEntity), 0, _
                                               Nothing, Nothing, Nothing, "BankDeposit", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
            End Get
        End Property
        Public Shared ReadOnly Property PrefetchPathBankDepositCash() As IPrefetchPathElement
            Get
                ' Cash deposits are a separate child type from BankDeposit, with their own
                ' collection class and entity type number.
                Return New PrefetchPathElement(New BankDepositCashCollection(), _
                                               CType(GetRelationsForField("BankDepositCash")(0), IEntityRelation), _
                                               CInt(EntityType.BankAccountEntity), _
                                               CInt(EntityType.BankDepositCashEntity), 0, _
                                               Nothing, Nothing, Nothing, "BankDepositCash", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
            End Get
        End Property
        Public Shared ReadOnly Property PrefetchPathCustomerPaymentVoucher() As IPrefetchPathElement
            Get
                ' The same customer payment voucher entity is the intermediate in
                ' PrefetchPathAccountChequeCollectionViaCustomerPaymentVoucher, which goes one
                ' step further to the cheques.
                Return New PrefetchPathElement(New CustomerPaymentVoucherCollection(), _
                                               CType(GetRelationsForField("CustomerPaymentVoucher")(0), IEntityRelation), _
                                               CInt(EntityType.BankAccountEntity), _
                                               CInt(EntityType.CustomerPaymentVoucherEntity), 0, _
                                               Nothing, Nothing, Nothing, "CustomerPaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
            End Get
        End Property
        Public Shared ReadOnly Property PrefetchPathCustomerReceiptVoucher() As IPrefetchPathElement
            Get
                ' Customer receipt vouchers are also the route of
                ' PrefetchPathBankCollectionViaCustomerReceiptVoucher, which reaches banks instead
                ' of cheques.
                Return New PrefetchPathElement(New CustomerReceiptVoucherCollection(), _
                                               CType(GetRelationsForField("CustomerReceiptVoucher")(0), IEntityRelation), _
                                               CInt(EntityType.BankAccountEntity), _
                                               CInt(EntityType.CustomerReceiptVoucherEntity), 0, _
                                               Nothing, Nothing, Nothing, "CustomerReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
            End Get
        End Property
        Public Shared ReadOnly Property PrefetchPathEmployeePaymentVoucher() As IPrefetchPathElement
            Get
                Return New PrefetchPathElement(New EmployeePaymentVoucherCollection(), _
                                               CType(GetRelationsForField("EmployeePaymentVoucher")(0), IEntityRelation), _
                                               CInt(EntityType.BankAccountEntity), _
                                               CInt(EntityType.EmployeePaymentVoucherEntity), 0, _
                                               Nothing, Nothing, Nothing, "EmployeePaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
            End Get
        End Property
        Public Shared ReadOnly Property PrefetchPathEmployeeReceiptVoucher() As IPrefetchPathElement
            Get
                Return New PrefetchPathElement(New EmployeeReceiptVoucherCollection(), _
                                               CType(GetRelationsForField("EmployeeReceiptVoucher")(0), IEntityRelation), _
                                               CInt(EntityType.BankAccountEntity), _
                                               CInt(EntityType.EmployeeReceiptVoucherEntity), 0, _
                                               Nothing, Nothing, Nothing, "EmployeeReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
            End Get
        End Property
        Public Shared ReadOnly Property PrefetchPathEmployeeSalaryDetail() As IPrefetchPathElement
            Get
                ' Salary detail rows pointing at this account. The cheque path via
                ' EmployeeSalaryDetail below starts from the same relation,
                ' EmployeeSalaryDetailEntityUsingStrBankAccountId.
                Return New PrefetchPathElement(New EmployeeSalaryDetailCollection(), _
                                               CType(GetRelationsForField("EmployeeSalaryDetail")(0), IEntityRelation), _
                                               CInt(EntityType.BankAccountEntity), _
                                               CInt(EntityType.EmployeeSalaryDetailEntity), 0, _
                                               Nothing, Nothing, Nothing, "EmployeeSalaryDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
            End Get
        End Property
        Public Shared ReadOnly Property PrefetchPathMiscellaneousPayment() As IPrefetchPathElement
            Get
                Return New PrefetchPathElement(New MiscellaneousPaymentCollection(), _
                                               CType(GetRelationsForField("MiscellaneousPayment")(0), IEntityRelation), _
                                               CInt(EntityType.BankAccountEntity), _
                                               CInt(EntityType.MiscellaneousPaymentEntity), 0, _
                                               Nothing, Nothing, Nothing, "MiscellaneousPayment", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
            End Get
        End Property
        Public Shared ReadOnly Property PrefetchPathMiscellaneousRevenue() As IPrefetchPathElement
            Get
                ' Miscellaneous revenue rows of this account; the bank path via
                ' MiscellaneousRevenue uses them as its intermediate.
                Return New PrefetchPathElement(New MiscellaneousRevenueCollection(), _
                                               CType(GetRelationsForField("MiscellaneousRevenue")(0), IEntityRelation), _
                                               CInt(EntityType.BankAccountEntity), _
                                               CInt(EntityType.MiscellaneousRevenueEntity), 0, _
                                               Nothing, Nothing, Nothing, "MiscellaneousRevenue", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
            End Get
        End Property
        Public Shared ReadOnly Property PrefetchPathVendorPaymentVoucher() As IPrefetchPathElement
            Get
                Return New PrefetchPathElement(New VendorPaymentVoucherCollection(), _
                                               CType(GetRelationsForField("VendorPaymentVoucher")(0), IEntityRelation), _
                                               CInt(EntityType.BankAccountEntity), _
                                               CInt(EntityType.VendorPaymentVoucherEntity), 0, _
                                               Nothing, Nothing, Nothing, "VendorPaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
            End Get
        End Property
        Public Shared ReadOnly Property PrefetchPathVendorReceiptVoucher() As IPrefetchPathElement
            Get
                Return New PrefetchPathElement(New VendorReceiptVoucherCollection(), _
                                               CType(GetRelationsForField("VendorReceiptVoucher")(0), IEntityRelation), _
                                               CInt(EntityType.BankAccountEntity), _
                                               CInt(EntityType.VendorReceiptVoucherEntity), 0, _
                                               Nothing, Nothing, Nothing, "VendorReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
            End Get
        End Property
        Public Shared ReadOnly Property PrefetchPathWithdrawal() As IPrefetchPathElement
            Get
                ' The last one-to-many path. Withdrawal is also the intermediate for
                ' PrefetchPathAccountChequeCollectionViaWithdrawal.
                Return New PrefetchPathElement(New WithdrawalCollection(), _
                                               CType(GetRelationsForField("Withdrawal")(0), IEntityRelation), _
                                               CInt(EntityType.BankAccountEntity), _
                                               CInt(EntityType.WithdrawalEntity), 0, _
                                               Nothing, Nothing, Nothing, "Withdrawal", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
            End Get
        End Property
        Public Shared ReadOnly Property PrefetchPathAccountChequeCollectionViaEmployeeSalaryDetail() As IPrefetchPathElement
            Get
                ' The relation from this account to the intermediate entity becomes the element's
                ' own relation. The full chain for the field fills the filter-relations slot, and
                ' the type of relation is ManyToMany.
                Dim relation As IEntityRelation = Relations.EmployeeSalaryDetailEntityUsingStrBankAccountId
                ' The start side gets no alias and the intermediate side gets its entity name plus
                ' an underscore. All ten many-to-many getters follow this pattern, for example
                ' Withdrawal_ in the next getter.
                relation.SetAliases(String.Empty, "EmployeeSalaryDetail_")
                ' The types BankAccountEntity and AccountChequeEntity match the direct cheque path. Only the
                ' route differs.
                Return New PrefetchPathElement(New AccountChequeCollection(), relation, _
                                               CInt(EntityType.BankAccountEntity), _
                                               CInt(EntityType.AccountChequeEntity), 0, _
                                               Nothing, Nothing, GetRelationsForField("AccountChequeCollectionViaEmployeeSalaryDetail"), "AccountChequeCollectionViaEmployeeSalaryDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
            End Get
        End Property
        Public Shared ReadOnly Property PrefetchPathAccountChequeCollectionViaWithdrawal() As IPrefetchPathElement
            Get
                ' Same shape as the salary-detail path; here the cheques are reached through
                ' Withdrawal rows of this account.
                Dim relation As IEntityRelation = Relations.WithdrawalEntityUsingStrBankAccountId
                ' SetAliases is called on the relation object just read from Relations, so the
                ' alias travels with the element built on the next line.
                relation.SetAliases(String.Empty, "Withdrawal_")
                Return New PrefetchPathElement(New AccountChequeCollection(), relation, _
                                               CInt(EntityType.BankAccountEntity), _
                                               CInt(EntityType.AccountChequeEntity), 0, _
                                               Nothing, Nothing, GetRelationsForField("AccountChequeCollectionViaWithdrawal"), "AccountChequeCollectionViaWithdrawal", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
            End Get
        End Property
        Public Shared ReadOnly Property PrefetchPathAccountChequeCollectionViaMiscellaneousPayment() As IPrefetchPathElement
            Get
                ' Cheques reached through miscellaneous payment rows, with the intermediate
                ' aliased MiscellaneousPayment_.
                Dim relation As IEntityRelation = Relations.MiscellaneousPaymentEntityUsingStrBankAccountId
                relation.SetAliases(String.Empty, "MiscellaneousPayment_")
                Return New PrefetchPathElement(New AccountChequeCollection(), relation, _
                                               CInt(EntityType.BankAccountEntity), _
                                               CInt(EntityType.AccountChequeEntity), 0, _
                                               Nothing, Nothing, GetRelationsForField("AccountChequeCollectionViaMiscellaneousPayment"), "AccountChequeCollectionViaMiscellaneousPayment", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
            End Get
        End Property
        Public Shared ReadOnly Property PrefetchPathAccountChequeCollectionViaEmployeePaymentVoucher() As IPrefetchPathElement
            Get
                ' Cheques reached through employee payment vouchers. The name passed to
                ' GetRelationsForField and the property-name argument are the same literal.
                Dim relation As IEntityRelation = Relations.EmployeePaymentVoucherEntityUsingStrBankAccountId
                relation.SetAliases(String.Empty, "EmployeePaymentVoucher_")
                Return New PrefetchPathElement(New AccountChequeCollection(), relation, _
                                               CInt(EntityType.BankAccountEntity), _
                                               CInt(EntityType.AccountChequeEntity), 0, _
                                               Nothing, Nothing, GetRelationsForField("AccountChequeCollectionViaEmployeePaymentVoucher"), "AccountChequeCollectionViaEmployeePaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
            End Get
        End Property
        Public Shared ReadOnly Property PrefetchPathAccountChequeCollectionViaVendorPaymentVoucher() As IPrefetchPathElement
            Get
                ' Cheques reached through vendor payment vouchers, aliased VendorPaymentVoucher_.
                Dim relation As IEntityRelation = Relations.VendorPaymentVoucherEntityUsingStrBankAccountId
                relation.SetAliases(String.Empty, "VendorPaymentVoucher_")
                Return New PrefetchPathElement(New AccountChequeCollection(), relation, _
                                               CInt(EntityType.BankAccountEntity), _
                                               CInt(EntityType.AccountChequeEntity), 0, _
                                               Nothing, Nothing, GetRelationsForField("AccountChequeCollectionViaVendorPaymentVoucher"), "AccountChequeCollectionViaVendorPaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
            End Get
        End Property
        Public Shared ReadOnly Property PrefetchPathAccountChequeCollectionViaCustomerPaymentVoucher() As IPrefetchPathElement
            Get
                ' The sixth and last cheque path. All six use payment, withdrawal or salary-detail
                ' entities as the intermediate.
                Dim relation As IEntityRelation = Relations.CustomerPaymentVoucherEntityUsingStrBankAccountId
                relation.SetAliases(String.Empty, "CustomerPaymentVoucher_")
                Return New PrefetchPathElement(New AccountChequeCollection(), relation, _
                                               CInt(EntityType.BankAccountEntity), _
                                               CInt(EntityType.AccountChequeEntity), 0, _
                                               Nothing, Nothing, GetRelationsForField("AccountChequeCollectionViaCustomerPaymentVoucher"), "AccountChequeCollectionViaCustomerPaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
            End Get
        End Property
        Public Shared ReadOnly Property PrefetchPathBankCollectionViaMiscellaneousRevenue() As IPrefetchPathElement
            Get
                ' The banks are reached through miscellaneous revenue rows of this account. The
                ' fetched type BankEntity recurs in every bank path.
                Dim relation As IEntityRelation = Relations.MiscellaneousRevenueEntityUsingStrBankAccountId
                ' The alias MiscellaneousRevenue_ applies only to the intermediate side; this
                ' account keeps no alias.
                relation.SetAliases(String.Empty, "MiscellaneousRevenue_")
                Return New PrefetchPathElement(New BankCollection(), relation, _
                                               CInt(EntityType.BankAccountEntity), _
                                               CInt(EntityType.BankEntity), 0, _
                                               Nothing, Nothing, GetRelationsForField("BankCollectionViaMiscellaneousRevenue"), "BankCollectionViaMiscellaneousRevenue", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
            End Get
        End Property
        Public Shared ReadOnly Property PrefetchPathBankCollectionViaEmployeeReceiptVoucher() As IPrefetchPathElement
            Get
                ' The four bank paths run through revenue and receipt entities, while the six
                ' cheque paths run through payment, withdrawal and salary-detail entities.
                Dim relation As IEntityRelation = Relations.EmployeeReceiptVoucherEntityUsingStrBankAccountId
                relation.SetAliases(String.Empty, "EmployeeReceiptVoucher_")
                Return New PrefetchPathElement(New BankCollection(), relation, _
                                               CInt(EntityType.BankAccountEntity), _
                                               CInt(EntityType.BankEntity), 0, _
                                               Nothing, Nothing, GetRelationsForField("BankCollectionViaEmployeeReceiptVoucher"), "BankCollectionViaEmployeeReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
            End Get
        End Property
        Public Shared ReadOnly Property PrefetchPathBankCollectionViaCustomerReceiptVoucher() As IPrefetchPathElement
            Get
                ' Banks reached through customer receipt vouchers; the one-to-many path to the
                ' same vouchers is PrefetchPathCustomerReceiptVoucher.
                Dim relation As IEntityRelation = Relations.CustomerReceiptVoucherEntityUsingStrBankAccountId
                relation.SetAliases(String.Empty, "CustomerReceiptVoucher_")
                Return New PrefetchPathElement(New BankCollection(), relation, _
                                               CInt(EntityType.BankAccountEntity), _
                                               CInt(EntityType.BankEntity), 0, _
                                               Nothing, Nothing, GetRelationsForField("BankCollectionViaCustomerReceiptVoucher"), "BankCollectionViaCustomerReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
            End Get
        End Property
        Public Shared ReadOnly Property PrefetchPathBankCollectionViaVendorReceiptVoucher() As IPrefetchPathElement
            Get
                ' Banks reached through vendor receipt vouchers, aliased VendorReceiptVoucher_.
                ' Like every getter here, each read builds a new BankCollection and element.
                Dim relation As IEntityRelation = Relations.VendorReceiptVoucherEntityUsingStrBankAccountId
                relation.SetAliases(String.Empty, "VendorReceiptVoucher_")
                Return New PrefetchPathElement(New BankCollection(), relation, _
                                               CInt(EntityType.BankAccountEntity), _
                                               CInt(EntityType.BankEntity), 0, _
                                               Nothing, Nothing, GetRelationsForField("BankCollectionViaVendorReceiptVoucher"), "BankCollectionViaVendorReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
            End Get
        End Property
#End Region

	End Class
End Namespace
