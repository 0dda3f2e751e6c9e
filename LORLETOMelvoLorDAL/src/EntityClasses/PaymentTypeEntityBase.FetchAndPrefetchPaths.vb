Imports System.ComponentModel
Imports System.Collections.ObjectModel

Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses


Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	Partial Public MustInherit Class PaymentTypeEntityBase
		Inherits CommonEntityBase

		''' <Summary> Initializes the custom property hashtables for this entity type </Summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Both shared dictionaries are replaced outright, so calling this again discards any
			' custom properties added since the last call. The entity-level dictionary is left
			' empty here.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			' Every field is given its own new dictionary. Reusing one instance would make all
			' three fields share the same set of custom properties.
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			' Keys are field names and must match the entity's field names exactly. Dictionary.Add
			' throws ArgumentException on a duplicate key, so each field can be registered only
			' once per call.
			_fieldsCustomProperties.Add("IntPaymentTypeId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrPaymentTypeEn", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrPaymentTypeAr", fieldHashtable)
		End Sub

		''' <Summary> Fetches the entity with the given primary key value into this entity object </Summary>
		Private Function Fetch(ByVal intPaymentTypeId As Integer, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			' This stays False until FetchExisting returns and the state check below assigns it.
			Dim fetchResult As Boolean
			Try
				' This sits inside the Try, so an exception thrown by an OnFetch handler still
				' triggers OnFetchComplete. It runs before the key is written, so handlers see the
				' entity as it was before the fetch.
				OnFetch()
				Dim dao As IDao = CreateDAOInstance()
				' Field index 0 is taken to be IntPaymentTypeId, the primary key, which is also
				' the first field registered in SetupCustomPropertyHashtables. If the field order
				' ever changes, this index must change with it, or the id is written into another
				' field before the DAO reads it. The value is forced straight into the field's
				' current value rather than going through the property setter, so the key is in
				' place before FetchExisting builds its query.
				CType(MyBase.Fields(0), IEntityFieldCore).ForcedCurrentValueWrite(intPaymentTypeId)
				' The read is passed this entity's own Transaction, so it joins whatever
				' transaction the entity takes part in. The prefetch path, context and
				' include/exclude field list are forwarded unchanged.
				dao.FetchExisting(Me, MyBase.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' Success means only that the DAO left the fields in the Fetched state. Any other
				' outcome gives False rather than an exception, such as an id with no matching
				' row. Callers must check the result instead of assuming the entity is populated.
				fetchResult = (MyBase.Fields.State = EntityState.Fetched)
			Finally
				' This runs whether or not OnFetch or FetchExisting throws, so every fetch attempt
				' ends with OnFetchComplete. An exception still propagates after this block, and
				' fetchResult is then never returned.
				OnFetchComplete()
			End Try
			Return fetchResult
		End Function

		''' <Summary> Creates the DAO instance for this type</Summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			' The factory is asked for a DAO on each call. Fetch creates its DAO inside the
			' method, so no DAO is held between fetches.
			Return DAOFactory.CreatePaymentTypeDAO()
		End Function

		''' <Summary> Creates the entity factory for this type.</Summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New PaymentTypeEntityFactory()
		End Function

#Region "Class Property Declarations"
		''' <Summary> The relations object holds references to the actual relation objects. It also facilitates
		''' the DependentRelationObjects and HierarchicalRelationObjects. The sub type will return these relations </Summary>
		Public Shared ReadOnly Property Relations() As RelationClasses.PaymentTypeRelations
			Get
				' A new relations object is built on every access rather than cached. Each
				' many-to-many getter below takes its intermediate relation from a relations
				' object created for that call and then calls SetAliases on it, so the alias
				' change is made on that per-call relation.
				Return New RelationClasses.PaymentTypeRelations()
			End Get
		End Property

		''' <Summary> The custom properties for this entity type.</Summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				' This returns the shared dictionary itself, not a copy. It is the one built by
				' SetupCustomPropertyHashtables and is common to every PaymentType entity, so a
				' change made through this property is seen by all of them.
				Return _customProperties
			End Get
		End Property

		''' <Summary> Returns a new IPrefetchPathElement object which contains an empty IEntityCollection object of the specified type. It will be set up to handle a relation to this entity via the RelatedEntity.
		''' To specify a filter for the target Entity or further nested prefetch paths, the RelatedEntity will be the implementer of the filters, sorters  so the props have to be set on the RelatedEntity, not on the IEntityCollection target!
		''' </Summary>
		Public Shared ReadOnly Property PrefetchPathBankDepositDetail() As IPrefetchPathElement
			Get
				' The relation is the first entry returned for the "BankDepositDetail" field, and
				' the same name is passed as the property that receives the fetched rows, so both
				' strings must follow that field's name. The 0 is the maximum row count, which the
				' library treats as no limit. The sorter, filter and filter relations are all
				' Nothing, so every related BankDepositDetail row is loaded unsorted. Each call
				' builds a new element around a new empty collection, so settings made on one path
				' do not carry over to another.
				Return New PrefetchPathElement(New CollectionClasses.BankDepositDetailCollection(), DirectCast((GetRelationsForField("BankDepositDetail")(0)), IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.PaymentTypeEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.BankDepositDetailEntity), 0, Nothing, Nothing, Nothing, "BankDepositDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property
		''' <Summary> Returns a new IPrefetchPathElement object which contains an empty IEntityCollection object of the specified type. It will be set up to handle a relation to this entity via the RelatedEntity.
		''' To specify a filter for the target Entity or further nested prefetch paths, the RelatedEntity will be the implementer of the filters, sorters  so the props have to be set on the RelatedEntity, not on the IEntityCollection target!
		''' </Summary>
		Public Shared ReadOnly Property PrefetchPathCustomerPaymentVoucher() As IPrefetchPathElement
			Get
				' This has the same one-to-many shape as the BankDepositDetail path. The first
				' entity type is PaymentType, the entity the results attach to, and the second is
				' the type being fetched; the two must not be swapped.
				Return New PrefetchPathElement(New CollectionClasses.CustomerPaymentVoucherCollection(), DirectCast((GetRelationsForField("CustomerPaymentVoucher")(0)), IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.PaymentTypeEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.CustomerPaymentVoucherEntity), 0, Nothing, Nothing, Nothing, "CustomerPaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property
		''' <Summary> Returns a new IPrefetchPathElement object which contains an empty IEntityCollection object of the specified type. It will be set up to handle a relation to this entity via the RelatedEntity.
		''' To specify a filter for the target Entity or further nested prefetch paths, the RelatedEntity will be the implementer of the filters, sorters  so the props have to be set on the RelatedEntity, not on the IEntityCollection target!
		''' </Summary>
		Public Shared ReadOnly Property PrefetchPathCustomerReceiptVoucher() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New CollectionClasses.CustomerReceiptVoucherCollection(), DirectCast((GetRelationsForField("CustomerReceiptVoucher")(0)), IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.PaymentTypeEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.CustomerReceiptVoucherEntity), 0, Nothing, Nothing, Nothing, "CustomerReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property
		''' <Summary> Returns a new IPrefetchPathElement object which contains an empty IEntityCollection object of the specified type. It will be set up to handle a relation to this entity via the RelatedEntity.
		''' To specify a filter for the target Entity or further nested prefetch paths, the RelatedEntity will be the implementer of the filters, sorters  so the props have to be set on the RelatedEntity, not on the IEntityCollection target!
		''' </Summary>
		Public Shared ReadOnly Property PrefetchPathEmployeePaymentVoucher() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New CollectionClasses.EmployeePaymentVoucherCollection(), DirectCast((GetRelationsForField("EmployeePaymentVoucher")(0)), IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.PaymentTypeEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.EmployeePaymentVoucherEntity), 0, Nothing, Nothing, Nothing, "EmployeePaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property
		''' <Summary> Returns a new IPrefetchPathElement object which contains an empty IEntityCollection object of the specified type. It will be set up to handle a relation to this entity via the RelatedEntity.
		''' To specify a filter for the target Entity or further nested prefetch paths, the RelatedEntity will be the implementer of the filters, sorters  so the props have to be set on the RelatedEntity, not on the IEntityCollection target!
		''' </Summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeReceiptVoucher() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New CollectionClasses.EmployeeReceiptVoucherCollection(), DirectCast((GetRelationsForField("EmployeeReceiptVoucher")(0)), IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.PaymentTypeEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.EmployeeReceiptVoucherEntity), 0, Nothing, Nothing, Nothing, "EmployeeReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property
		''' <Summary> Returns a new IPrefetchPathElement object which contains an empty IEntityCollection object of the specified type. It will be set up to handle a relation to this entity via the RelatedEntity.
		''' To specify a filter for the target Entity or further nested prefetch paths, the RelatedEntity will be the implementer of the filters, sorters  so the props have to be set on the RelatedEntity, not on the IEntityCollection target!
		''' </Summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeSalaryDetail() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New CollectionClasses.EmployeeSalaryDetailCollection(), DirectCast((GetRelationsForField("EmployeeSalaryDetail")(0)), IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.PaymentTypeEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.EmployeeSalaryDetailEntity), 0, Nothing, Nothing, Nothing, "EmployeeSalaryDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property
		''' <Summary> Returns a new IPrefetchPathElement object which contains an empty IEntityCollection object of the specified type. It will be set up to handle a relation to this entity via the RelatedEntity.
		''' To specify a filter for the target Entity or further nested prefetch paths, the RelatedEntity will be the implementer of the filters, sorters  so the props have to be set on the RelatedEntity, not on the IEntityCollection target!
		''' </Summary>
		Public Shared ReadOnly Property PrefetchPathMiscellaneousPayment() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New CollectionClasses.MiscellaneousPaymentCollection(), DirectCast((GetRelationsForField("MiscellaneousPayment")(0)), IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.PaymentTypeEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.MiscellaneousPaymentEntity), 0, Nothing, Nothing, Nothing, "MiscellaneousPayment", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property
		''' <Summary> Returns a new IPrefetchPathElement object which contains an empty IEntityCollection object of the specified type. It will be set up to handle a relation to this entity via the RelatedEntity.
		''' To specify a filter for the target Entity or further nested prefetch paths, the RelatedEntity will be the implementer of the filters, sorters  so the props have to be set on the RelatedEntity, not on the IEntityCollection target!
		''' </Summary>
		Public Shared ReadOnly Property PrefetchPathMiscellaneousRevenue() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New CollectionClasses.MiscellaneousRevenueCollection(), DirectCast((GetRelationsForField("MiscellaneousRevenue")(0)), IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.PaymentTypeEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.MiscellaneousRevenueEntity), 0, Nothing, Nothing, Nothing, "MiscellaneousRevenue", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property
		''' <Summary> Returns a new IPrefetchPathElement object which contains an empty IEntityCollection object of the specified type. It will be set up to handle a relation to this entity via the RelatedEntity.
		''' To specify a filter for the target Entity or further nested prefetch paths, the RelatedEntity will be the implementer of the filters, sorters  so the props have to be set on the RelatedEntity, not on the IEntityCollection target!
		''' </Summary>
		Public Shared ReadOnly Property PrefetchPathPospaymentDetail() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New CollectionClasses.PospaymentDetailCollection(), DirectCast((GetRelationsForField("PospaymentDetail")(0)), IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.PaymentTypeEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.PospaymentDetailEntity), 0, Nothing, Nothing, Nothing, "PospaymentDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property
		''' <Summary> Returns a new IPrefetchPathElement object which contains an empty IEntityCollection object of the specified type. It will be set up to handle a relation to this entity via the RelatedEntity.
		''' To specify a filter for the target Entity or further nested prefetch paths, the RelatedEntity will be the implementer of the filters, sorters  so the props have to be set on the RelatedEntity, not on the IEntityCollection target!
		''' </Summary>
		Public Shared ReadOnly Property PrefetchPathVendorPaymentVoucher() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New CollectionClasses.VendorPaymentVoucherCollection(), DirectCast((GetRelationsForField("VendorPaymentVoucher")(0)), IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.PaymentTypeEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.VendorPaymentVoucherEntity), 0, Nothing, Nothing, Nothing, "VendorPaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property
		''' <Summary> Returns a new IPrefetchPathElement object which contains an empty IEntityCollection object of the specified type. It will be set up to handle a relation to this entity via the RelatedEntity.
		''' To specify a filter for the target Entity or further nested prefetch paths, the RelatedEntity will be the implementer of the filters, sorters  so the props have to be set on the RelatedEntity, not on the IEntityCollection target!
		''' </Summary>
		Public Shared ReadOnly Property PrefetchPathVendorReceiptVoucher() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New CollectionClasses.VendorReceiptVoucherCollection(), DirectCast((GetRelationsForField("VendorReceiptVoucher")(0)), IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.PaymentTypeEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.VendorReceiptVoucherEntity), 0, Nothing, Nothing, Nothing, "VendorReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property
		''' <Summary> Returns a new IPrefetchPathElement object which contains an empty IEntityCollection object of the specified type. It will be set up to handle a relation to this entity via the RelatedEntity.
		''' To specify a filter for the target Entity or further nested prefetch paths, the RelatedEntity will be the implementer of the filters, sorters  so the props have to be set on the RelatedEntity, not on the IEntityCollection target!
		''' </Summary>
		Public Shared ReadOnly Property PrefetchPathWithdrawal() As IPrefetchPathElement
			Get
				' Although Withdrawal is joined on IntWithdrawalTypeId, this path still takes the
				' first relation returned for the "Withdrawal" field, so the column choice is made
				' in that relation, not here.
				Return New PrefetchPathElement(New CollectionClasses.WithdrawalCollection(), DirectCast((GetRelationsForField("Withdrawal")(0)), IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.PaymentTypeEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.WithdrawalEntity), 0, Nothing, Nothing, Nothing, "Withdrawal", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property
		''' <Summary> Returns a new IPrefetchPathElement object which contains an empty IEntityCollection object of the specified type. It will be set up to handle a relation to this entity via the RelatedEntity and a related entity which will be fetched via this RelatedEntity.
		''' To specify a filter for the target Entity or further nested prefetch paths, the RelatedEntity will be the implementer of the filters, sorters and the RelatedEntity has to be set also as the definitive Entity of the InheritanceInfoProviderInstance object of the RelatedEntity (InheritanceInfoProviderInstance.SetOfsInRelationMapping). So here 'AccountChequeCollectionViaWithdrawal' collection is returned, related to PaymentType (WithdrawalEntity)
		''' </Summary>
		Public Shared ReadOnly Property PrefetchPathAccountChequeCollectionViaWithdrawal() As IPrefetchPathElement
			Get
				' Withdrawal is joined to PaymentType through IntWithdrawalTypeId, not
				' IntPaymentTypeId as every other intermediate entity in this class is. The
				' bank-account path through Withdrawal uses the same relation and alias, so the
				' two getters must be changed together.
				Dim intermediateRelation As IEntityRelation = Relations.WithdrawalEntityUsingIntWithdrawalTypeId
				' The PaymentType side keeps an empty alias and the intermediate Withdrawal side
				' is aliased "Withdrawal_". This aliased relation is the element's own relation.
				' The relations returned for "AccountChequeCollectionViaWithdrawal" go in as the
				' filter relations, so the path is a two-step join rather than a direct one.
				intermediateRelation.SetAliases(String.Empty, "Withdrawal_")
				' The element is marked ManyToMany because cheques are reached through Withdrawal
				' rows rather than through a key held on PaymentType. The field-name string is
				' used both to look up the filter relations and as the property that receives the
				' results, so both uses must match the real field name.
				Return new PrefetchPathElement(New CollectionClasses.AccountChequeCollection(), intermediateRelation, CInt(LORLETO.MelvoLor.DAL.EntityType.PaymentTypeEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.AccountChequeEntity), 0, Nothing, Nothing, GetRelationsForField("AccountChequeCollectionViaWithdrawal"), "AccountChequeCollectionViaWithdrawal", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		''' <Summary> Returns a new IPrefetchPathElement object which contains an empty IEntityCollection object of the specified type. It will be set up to handle a relation to this entity via the RelatedEntity and a related entity which will be fetched via this RelatedEntity.
		''' To specify a filter for the target Entity or further nested prefetch paths, the RelatedEntity will be the implementer of the filters, sorters and the RelatedEntity has to be set also as the definitive Entity of the InheritanceInfoProviderInstance object of the RelatedEntity (InheritanceInfoProviderInstance.SetOfsInRelationMapping). So here 'AccountChequeCollectionViaVendorPaymentVoucher' collection is returned, related to PaymentType (VendorPaymentVoucherEntity)
		''' </Summary>
		Public Shared ReadOnly Property PrefetchPathAccountChequeCollectionViaVendorPaymentVoucher() As IPrefetchPathElement
			Get
				' This follows the Withdrawal path, but the join runs through VendorPaymentVoucher
				' on IntPaymentTypeId. The "VendorPaymentVoucher_" alias is also used by the bank
				' path through the same entity, and the two strings should stay identical.
				Dim intermediateRelation As IEntityRelation = Relations.VendorPaymentVoucherEntityUsingIntPaymentTypeId
				intermediateRelation.SetAliases(String.Empty, "VendorPaymentVoucher_")
				Return new PrefetchPathElement(New CollectionClasses.AccountChequeCollection(), intermediateRelation, CInt(LORLETO.MelvoLor.DAL.EntityType.PaymentTypeEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.AccountChequeEntity), 0, Nothing, Nothing, GetRelationsForField("AccountChequeCollectionViaVendorPaymentVoucher"), "AccountChequeCollectionViaVendorPaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		''' <Summary> Returns a new IPrefetchPathElement object which contains an empty IEntityCollection object of the specified type. It will be set up to handle a relation to this entity via the RelatedEntity and a related entity which will be fetched via this RelatedEntity.
		''' To specify a filter for the target Entity or further nested prefetch paths, the RelatedEntity will be the implementer of the filters, sorters and the RelatedEntity has to be set also as the definitive Entity of the InheritanceInfoProviderInstance object of the RelatedEntity (InheritanceInfoProviderInstance.SetOfsInRelationMapping). So here 'AccountChequeCollectionViaEmployeePaymentVoucher' collection is returned, related to PaymentType (EmployeePaymentVoucherEntity)
		''' </Summary>
		Public Shared ReadOnly Property PrefetchPathAccountChequeCollectionViaEmployeePaymentVoucher() As IPrefetchPathElement
			Get
				Dim intermediateRelation As IEntityRelation = Relations.EmployeePaymentVoucherEntityUsingIntPaymentTypeId
				intermediateRelation.SetAliases(String.Empty, "EmployeePaymentVoucher_")
				Return new PrefetchPathElement(New CollectionClasses.AccountChequeCollection(), intermediateRelation, CInt(LORLETO.MelvoLor.DAL.EntityType.PaymentTypeEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.AccountChequeEntity), 0, Nothing, Nothing, GetRelationsForField("AccountChequeCollectionViaEmployeePaymentVoucher"), "AccountChequeCollectionViaEmployeePaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		''' <Summary> Returns a new IPrefetchPathElement object which contains an empty IEntityCollection object of the specified type. It will be set up to handle a relation to this entity via the RelatedEntity and a related entity which will be fetched via this RelatedEntity.
		''' To specify a filter for the target Entity or further nested prefetch paths, the RelatedEntity will be the implementer of the filters, sorters and the RelatedEntity has to be set also as the definitive Entity of the InheritanceInfoProviderInstance object of the RelatedEntity (InheritanceInfoProviderInstance.SetOfsInRelationMapping). So here 'AccountChequeCollectionViaEmployeeSalaryDetail' collection is returned, related to PaymentType (EmployeeSalaryDetailEntity)
		''' </Summary>
		Public Shared ReadOnly Property PrefetchPathAccountChequeCollectionViaEmployeeSalaryDetail() As IPrefetchPathElement
			Get
				' EmployeeSalaryDetail is joined on IntPaymentTypeId like the vouchers, so salary
				' lines reach cheques in the same two-step way.
				Dim intermediateRelation As IEntityRelation = Relations.EmployeeSalaryDetailEntityUsingIntPaymentTypeId
				intermediateRelation.SetAliases(String.Empty, "EmployeeSalaryDetail_")
				Return new PrefetchPathElement(New CollectionClasses.AccountChequeCollection(), intermediateRelation, CInt(LORLETO.MelvoLor.DAL.EntityType.PaymentTypeEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.AccountChequeEntity), 0, Nothing, Nothing, GetRelationsForField("AccountChequeCollectionViaEmployeeSalaryDetail"), "AccountChequeCollectionViaEmployeeSalaryDetail", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		''' <Summary> Returns a new IPrefetchPathElement object which contains an empty IEntityCollection object of the specified type. It will be set up to handle a relation to this entity via the RelatedEntity and a related entity which will be fetched via this RelatedEntity.
		''' To specify a filter for the target Entity or further nested prefetch paths, the RelatedEntity will be the implementer of the filters, sorters and the RelatedEntity has to be set also as the definitive Entity of the InheritanceInfoProviderInstance object of the RelatedEntity (InheritanceInfoProviderInstance.SetOfsInRelationMapping). So here 'AccountChequeCollectionViaCustomerPaymentVoucher' collection is returned, related to PaymentType (CustomerPaymentVoucherEntity)
		''' </Summary>
		Public Shared ReadOnly Property PrefetchPathAccountChequeCollectionViaCustomerPaymentVoucher() As IPrefetchPathElement
			Get
				Dim intermediateRelation As IEntityRelation = Relations.CustomerPaymentVoucherEntityUsingIntPaymentTypeId
				intermediateRelation.SetAliases(String.Empty, "CustomerPaymentVoucher_")
				Return new PrefetchPathElement(New CollectionClasses.AccountChequeCollection(), intermediateRelation, CInt(LORLETO.MelvoLor.DAL.EntityType.PaymentTypeEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.AccountChequeEntity), 0, Nothing, Nothing, GetRelationsForField("AccountChequeCollectionViaCustomerPaymentVoucher"), "AccountChequeCollectionViaCustomerPaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		''' <Summary> Returns a new IPrefetchPathElement object which contains an empty IEntityCollection object of the specified type. It will be set up to handle a relation to this entity via the RelatedEntity and a related entity which will be fetched via this RelatedEntity.
		''' To specify a filter for the target Entity or further nested prefetch paths, the RelatedEntity will be the implementer of the filters, sorters and the RelatedEntity has to be set also as the definitive Entity of the InheritanceInfoProviderInstance object of the RelatedEntity (InheritanceInfoProviderInstance.SetOfsInRelationMapping). So here 'AccountChequeCollectionViaMiscellaneousPayment' collection is returned, related to PaymentType (MiscellaneousPaymentEntity)
		''' </Summary>
		Public Shared ReadOnly Property PrefetchPathAccountChequeCollectionViaMiscellaneousPayment() As IPrefetchPathElement
			Get
				Dim intermediateRelation As IEntityRelation = Relations.MiscellaneousPaymentEntityUsingIntPaymentTypeId
				intermediateRelation.SetAliases(String.Empty, "MiscellaneousPayment_")
				Return new PrefetchPathElement(New CollectionClasses.AccountChequeCollection(), intermediateRelation, CInt(LORLETO.MelvoLor.DAL.EntityType.PaymentTypeEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.AccountChequeEntity), 0, Nothing, Nothing, GetRelationsForField("AccountChequeCollectionViaMiscellaneousPayment"), "AccountChequeCollectionViaMiscellaneousPayment", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		''' <Summary> Returns a new IPrefetchPathElement object which contains an empty IEntityCollection object of the specified type. It will be set up to handle a relation to this entity via the RelatedEntity and a related entity which will be fetched via this RelatedEntity.
		''' To specify a filter for the target Entity or further nested prefetch paths, the RelatedEntity will be the implementer of the filters, sorters and the RelatedEntity has to be set also as the definitive Entity of the InheritanceInfoProviderInstance object of the RelatedEntity (InheritanceInfoProviderInstance.SetOfsInRelationMapping). So here 'BankCollectionViaVendorReceiptVoucher' collection is returned, related to PaymentType (VendorReceiptVoucherEntity)
		''' </Summary>
		Public Shared ReadOnly Property PrefetchPathBankCollectionViaVendorReceiptVoucher() As IPrefetchPathElement
			Get
				' The bank paths repeat the cheque pattern with BankCollection and BankEntity as
				' the target. Only the collection, the target entity type and the field name
				' change. VendorReceiptVoucher is an intermediate entity for bank and bank-account
				' paths only, never for a cheque path.
				Dim intermediateRelation As IEntityRelation = Relations.VendorReceiptVoucherEntityUsingIntPaymentTypeId
				intermediateRelation.SetAliases(String.Empty, "VendorReceiptVoucher_")
				Return new PrefetchPathElement(New CollectionClasses.BankCollection(), intermediateRelation, CInt(LORLETO.MelvoLor.DAL.EntityType.PaymentTypeEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.BankEntity), 0, Nothing, Nothing, GetRelationsForField("BankCollectionViaVendorReceiptVoucher"), "BankCollectionViaVendorReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		''' <Summary> Returns a new IPrefetchPathElement object which contains an empty IEntityCollection object of the specified type. It will be set up to handle a relation to this entity via the RelatedEntity and a related entity which will be fetched via this RelatedEntity.
		''' To specify a filter for the target Entity or further nested prefetch paths, the RelatedEntity will be the implementer of the filters, sorters and the RelatedEntity has to be set also as the definitive Entity of the InheritanceInfoProviderInstance object of the RelatedEntity (InheritanceInfoProviderInstance.SetOfsInRelationMapping). So here 'BankCollectionViaEmployeeReceiptVoucher' collection is returned, related to PaymentType (EmployeeReceiptVoucherEntity)
		''' </Summary>
		Public Shared ReadOnly Property PrefetchPathBankCollectionViaEmployeeReceiptVoucher() As IPrefetchPathElement
			Get
				Dim intermediateRelation As IEntityRelation = Relations.EmployeeReceiptVoucherEntityUsingIntPaymentTypeId
				intermediateRelation.SetAliases(String.Empty, "EmployeeReceiptVoucher_")
				Return new PrefetchPathElement(New CollectionClasses.BankCollection(), intermediateRelation, CInt(LORLETO.MelvoLor.DAL.EntityType.PaymentTypeEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.BankEntity), 0, Nothing, Nothing, GetRelationsForField("BankCollectionViaEmployeeReceiptVoucher"), "BankCollectionViaEmployeeReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		''' <Summary> Returns a new IPrefetchPathElement object which contains an empty IEntityCollection object of the specified type. It will be set up to handle a relation to this entity via the RelatedEntity and a related entity which will be fetched via this RelatedEntity.
		''' To specify a filter for the target Entity or further nested prefetch paths, the RelatedEntity will be the implementer of the filters, sorters and the RelatedEntity has to be set also as the definitive Entity of the InheritanceInfoProviderInstance object of the RelatedEntity (InheritanceInfoProviderInstance.SetOfsInRelationMapping). So here 'BankCollectionViaMiscellaneousRevenue' collection is returned, related to PaymentType (MiscellaneousRevenueEntity)
		''' </Summary>
		Public Shared ReadOnly Property PrefetchPathBankCollectionViaMiscellaneousRevenue() As IPrefetchPathElement
			Get
				Dim intermediateRelation As IEntityRelation = Relations.MiscellaneousRevenueEntityUsingIntPaymentTypeId
				intermediateRelation.SetAliases(String.Empty, "MiscellaneousRevenue_")
				Return new PrefetchPathElement(New CollectionClasses.BankCollection(), intermediateRelation, CInt(LORLETO.MelvoLor.DAL.EntityType.PaymentTypeEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.BankEntity), 0, Nothing, Nothing, GetRelationsForField("BankCollectionViaMiscellaneousRevenue"), "BankCollectionViaMiscellaneousRevenue", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		''' <Summary> Returns a new IPrefetchPathElement object which contains an empty IEntityCollection object of the specified type. It will be set up to handle a relation to this entity via the RelatedEntity and a related entity which will be fetched via this RelatedEntity.
		''' To specify a filter for the target Entity or further nested prefetch paths, the RelatedEntity will be the implementer of the filters, sorters and the RelatedEntity has to be set also as the definitive Entity of the InheritanceInfoProviderInstance object of the RelatedEntity (InheritanceInfoProviderInstance.SetOfsInRelationMapping). So here 'BankCollectionViaVendorPaymentVoucher' collection is returned, related to PaymentType (VendorPaymentVoucherEntity)
		''' </Summary>
		Public Shared ReadOnly Property PrefetchPathBankCollectionViaVendorPaymentVoucher() As IPrefetchPathElement
			Get
				Dim intermediateRelation As IEntityRelation = Relations.VendorPaymentVoucherEntityUsingIntPaymentTypeId
				intermediateRelation.SetAliases(String.Empty, "VendorPaymentVoucher_")
				Return new PrefetchPathElement(New CollectionClasses.BankCollection(), intermediateRelation, CInt(LORLETO.MelvoLor.DAL.EntityType.PaymentTypeEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.BankEntity), 0, Nothing, Nothing, GetRelationsForField("BankCollectionViaVendorPaymentVoucher"), "BankCollectionViaVendorPaymentVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		''' <Summary> Returns a new IPrefetchPathElement object which contains an empty IEntityCollection object of the specified type. It will be set up to handle a relation to this entity via the RelatedEntity and a related entity which will be fetched via this RelatedEntity.
		''' To specify a filter for the target Entity or further nested prefetch paths, the RelatedEntity will be the implementer of the filters, sorters and the RelatedEntity has to be set also as the definitive Entity of the InheritanceInfoProviderInstance object of the RelatedEntity (InheritanceInfoProviderInstance.SetOfsInRelationMapping). So here 'BankCollectionViaCustomerReceiptVoucher' collection is returned, related to PaymentType (CustomerReceiptVoucherEntity)
		''' </Summary>
		Public Shared ReadOnly Property PrefetchPathBankCollectionViaCustomerReceiptVoucher() As IPrefetchPathElement
			Get
				Dim intermediateRelation As IEntityRelation = Relations.CustomerReceiptVoucherEntityUsingIntPaymentTypeId
				intermediateRelation.SetAliases(String.Empty, "CustomerReceiptVoucher_")
				Return new PrefetchPathElement(New CollectionClasses.BankCollection(), intermediateRelation, CInt(LORLETO.MelvoLor.DAL.EntityType.PaymentTypeEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.BankEntity), 0, Nothing, Nothing, GetRelationsForField("BankCollectionViaCustomerReceiptVoucher"), "BankCollectionViaCustomerReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		''' <Summary> Returns a new IPrefetchPathElement object which contains an empty IEntityCollection object of the specified type. It will be set up to handle a relation to this entity via the RelatedEntity and a related entity which will be fetched via this RelatedEntity.
		''' To specify a filter for the target Entity or further nested prefetch paths, the RelatedEntity will be the implementer of the filters, sorters and the RelatedEntity has to be set also as the definitive Entity of the InheritanceInfoProviderInstance object of the RelatedEntity (InheritanceInfoProviderInstance.SetOfsInRelationMapping). So here 'BankAccountCollectionViaMiscellaneousPayment' collection is returned, related to PaymentType (MiscellaneousPaymentEntity)
		''' </Summary>
		Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaMiscellaneousPayment() As IPrefetchPathElement
			Get
				' MiscellaneousPayment is the intermediate entity for both this bank-account path
				' and a cheque path, each with the alias "MiscellaneousPayment_". Each getter
				' takes its relation from its own call to Relations.
				Dim intermediateRelation As IEntityRelation = Relations.MiscellaneousPaymentEntityUsingIntPaymentTypeId
				intermediateRelation.SetAliases(String.Empty, "MiscellaneousPayment_")
				Return new PrefetchPathElement(New CollectionClasses.BankAccountCollection(), intermediateRelation, CInt(LORLETO.MelvoLor.DAL.EntityType.PaymentTypeEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.BankAccountEntity), 0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaMiscellaneousPayment"), "BankAccountCollectionViaMiscellaneousPayment", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		''' <Summary> Returns a new IPrefetchPathElement object which contains an empty IEntityCollection object of the specified type. It will be set up to handle a relation to this entity via the RelatedEntity and a related entity which will be fetched via this RelatedEntity.
		''' To specify a filter for the target Entity or further nested prefetch paths, the RelatedEntity will be the implementer of the filters, sorters and the RelatedEntity has to be set also as the definitive Entity of the InheritanceInfoProviderInstance object of the RelatedEntity (InheritanceInfoProviderInstance.SetOfsInRelationMapping). So here 'BankAccountCollectionViaWithdrawal' collection is returned, related to PaymentType (WithdrawalEntity)
		''' </Summary>
		Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaWithdrawal() As IPrefetchPathElement
			Get
				' This is the second path joined through IntWithdrawalTypeId. It must stay in step
				' with the cheque path through Withdrawal in both the relation used and the
				' "Withdrawal_" alias.
				Dim intermediateRelation As IEntityRelation = Relations.WithdrawalEntityUsingIntWithdrawalTypeId
				intermediateRelation.SetAliases(String.Empty, "Withdrawal_")
				Return new PrefetchPathElement(New CollectionClasses.BankAccountCollection(), intermediateRelation, CInt(LORLETO.MelvoLor.DAL.EntityType.PaymentTypeEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.BankAccountEntity), 0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaWithdrawal"), "BankAccountCollectionViaWithdrawal", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		''' <Summary> Returns a new IPrefetchPathElement object which contains an empty IEntityCollection object of the specified type. It will be set up to handle a relation to this entity via the RelatedEntity and a related entity which will be fetched via this RelatedEntity.
		''' To specify a filter for the target Entity or further nested prefetch paths, the RelatedEntity will be the implementer of the filters, sorters and the RelatedEntity has to be set also as the definitive Entity of the InheritanceInfoProviderInstance object of the RelatedEntity (InheritanceInfoProviderInstance.SetOfsInRelationMapping). So here 'BankAccountCollectionViaEmployeeReceiptVoucher' collection is returned, related to PaymentType (EmployeeReceiptVoucherEntity)
		''' </Summary>
		Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaEmployeeReceiptVoucher() As IPrefetchPathElement
			Get
				Dim intermediateRelation As IEntityRelation = Relations.EmployeeReceiptVoucherEntityUsingIntPaymentTypeId
				intermediateRelation.SetAliases(String.Empty, "EmployeeReceiptVoucher_")
				Return new PrefetchPathElement(New CollectionClasses.BankAccountCollection(), intermediateRelation, CInt(LORLETO.MelvoLor.DAL.EntityType.PaymentTypeEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.BankAccountEntity), 0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaEmployeeReceiptVoucher"), "BankAccountCollectionViaEmployeeReceiptVoucher", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property
		''' <Summary> Returns a new IPrefetchPathElement object which contains an empty IEntityCollection object of the specified type. It will be set up to handle a relation to this entity via the RelatedEntity and a related entity which will be fetched via this RelatedEntity.
		''' To specify a filter for the target Entity or further nested prefetch paths, the RelatedEntity will be the implementer of the filters, sorters and the RelatedEntity has to be set also as the definitive Entity of the InheritanceInfoProviderInstance object of the RelatedEntity (InheritanceInfoProviderInstance.SetOfsInRelationMapping). So here 'BankAccountCollectionViaMiscellaneousRevenue' collection is returned, related to PaymentType (MiscellaneousRevenueEntity)
		''' </Summary>
		Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaMiscellaneousRevenue() As IPrefetchPathElement
			Get
				Dim intermediateRelation As IEntityRelation = Relations.MiscellaneousRevenueEntityUsingIntPaymentTypeId
				intermediateRelation.SetAliases(String.Empty, "MiscellaneousRevenue_")
				Return new PrefetchPathElement(New CollectionClasses.BankAccountCollection(), intermediateRelation, CInt(LORLETO.MelvoLor.DAL.EntityType.PaymentTypeEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.BankAccountEntity), 0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaMiscellaneousRevenue"), "BankAccountCollectionViaMiscellaneousRevenue", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

#End Region

	End Class
End Namespace
