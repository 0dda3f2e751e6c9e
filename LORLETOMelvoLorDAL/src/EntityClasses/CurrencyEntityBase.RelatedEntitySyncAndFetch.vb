Imports System.ComponentModel
Imports System.Xml.Serialization
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	Partial Public MustInherit Class CurrencyEntityBase
		Inherits CommonEntityBase

#Region "Custom Entity code"
#End Region

#Region "Related Entity support"
		''' <summary> Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="relatedEntity">Entity to set as a related entity</param>
		''' <param name="fieldName">Name of field which points to the related entity. In case of set, it will set the property, in case of add, it will add the entity to the collection pointed to by property</param>
		''' <remarks>This method should not be called from your own code, it's for internal usage only. Use the specialized properties and methods to alter relationships in code.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			' fieldName must match a case label exactly, including case. A related entity of the
			' wrong type makes DirectCast throw InvalidCastException.
			Select Case fieldName
				Case "AssetPurchase"
					Me._assetPurchase.Add(DirectCast(relatedEntity, AssetPurchaseEntity))
				Case "BankDeposit"
					Me._bankDeposit.Add(DirectCast(relatedEntity, BankDepositEntity))
				Case "BankDepositCash"
					Me._bankDepositCash.Add(DirectCast(relatedEntity, BankDepositCashEntity))
				Case "CustomerCreditMemo"
					Me._customerCreditMemo.Add(DirectCast(relatedEntity, CustomerCreditMemoEntity))
				Case "CustomerDebitMemo"
					Me._customerDebitMemo.Add(DirectCast(relatedEntity, CustomerDebitMemoEntity))
				Case "CustomerPaymentVoucher"
					Me._customerPaymentVoucher.Add(DirectCast(relatedEntity, CustomerPaymentVoucherEntity))
				Case "CustomerReceiptVoucher"
					Me._customerReceiptVoucher.Add(DirectCast(relatedEntity, CustomerReceiptVoucherEntity))
				Case "EmployeeAddition"
					Me._employeeAddition.Add(DirectCast(relatedEntity, EmployeeAdditionEntity))
				Case "EmployeeBenefitsCalculation"
					Me._employeeBenefitsCalculation.Add(DirectCast(relatedEntity, EmployeeBenefitsCalculationEntity))
				Case "EmployeeDeduction"
					Me._employeeDeduction.Add(DirectCast(relatedEntity, EmployeeDeductionEntity))
				Case "EmployeePaymentVoucher"
					Me._employeePaymentVoucher.Add(DirectCast(relatedEntity, EmployeePaymentVoucherEntity))
				Case "EmployeeReceiptVoucher"
					Me._employeeReceiptVoucher.Add(DirectCast(relatedEntity, EmployeeReceiptVoucherEntity))
				Case "EmployeeSalaryDetail"
					Me._employeeSalaryDetail.Add(DirectCast(relatedEntity, EmployeeSalaryDetailEntity))
				Case "Journal"
					Me._journal.Add(DirectCast(relatedEntity, JournalEntity))
				Case "MiscellaneousPayment"
					Me._miscellaneousPayment.Add(DirectCast(relatedEntity, MiscellaneousPaymentEntity))
				Case "MiscellaneousRevenue"
					Me._miscellaneousRevenue.Add(DirectCast(relatedEntity, MiscellaneousRevenueEntity))
				Case "PaymentVoucher"
					Me._paymentVoucher.Add(DirectCast(relatedEntity, PaymentVoucherEntity))
				Case "Purchase"
					Me._purchase.Add(DirectCast(relatedEntity, PurchaseEntity))
				Case "PurchaseCost"
					Me._purchaseCost.Add(DirectCast(relatedEntity, PurchaseCostEntity))
				Case "PurchaseOrder"
					Me._purchaseOrder.Add(DirectCast(relatedEntity, PurchaseOrderEntity))
				Case "PurchaseReturn"
					Me._purchaseReturn.Add(DirectCast(relatedEntity, PurchaseReturnEntity))
				Case "ReceiptVoucher"
					Me._receiptVoucher.Add(DirectCast(relatedEntity, ReceiptVoucherEntity))
				Case "ServicePurchase"
					Me._servicePurchase.Add(DirectCast(relatedEntity, ServicePurchaseEntity))
				Case "Vendor"
					Me._vendor.Add(DirectCast(relatedEntity, VendorEntity))
				' Unknown field names are ignored without error, so a misspelt name silently
				' leaves the relation unset.
				Case Else
			End Select
		End Sub

		''' <summary> Unsets the related entity property. If the property is a collection, it will remove the entity specified from that collection.</summary>
		''' <param name="relatedEntity">Entity to unset as a related entity</param>
		''' <param name="fieldName">Name of field which points to the related entity. In case of unset for single related entity properties it will unset the property, in case of collection properties it will remove the entity from the collection.</param>
		''' <remarks>This method should not be called from your own code, it's for internal usage only. Use the specialized properties and methods to alter relationships in code.</remarks>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			' Names and cast rules match SetRelatedEntity. signalRelatedEntityManyToOne is passed
			' through unchanged to the base removal.
			Select Case fieldName
				Case "AssetPurchase"
					MyBase.PerformRelatedEntityRemoval(DirectCast(Me._assetPurchase, IEntityCollection), relatedEntity, signalRelatedEntityManyToOne)
				Case "BankDeposit"
					MyBase.PerformRelatedEntityRemoval(DirectCast(Me._bankDeposit, IEntityCollection), relatedEntity, signalRelatedEntityManyToOne)
				Case "BankDepositCash"
					MyBase.PerformRelatedEntityRemoval(DirectCast(Me._bankDepositCash, IEntityCollection), relatedEntity, signalRelatedEntityManyToOne)
				Case "CustomerCreditMemo"
					MyBase.PerformRelatedEntityRemoval(DirectCast(Me._customerCreditMemo, IEntityCollection), relatedEntity, signalRelatedEntityManyToOne)
				Case "CustomerDebitMemo"
					MyBase.PerformRelatedEntityRemoval(DirectCast(Me._customerDebitMemo, IEntityCollection), relatedEntity, signalRelatedEntityManyToOne)
				Case "CustomerPaymentVoucher"
					MyBase.PerformRelatedEntityRemoval(DirectCast(Me._customerPaymentVoucher, IEntityCollection), relatedEntity, signalRelatedEntityManyToOne)
				Case "CustomerReceiptVoucher"
					MyBase.PerformRelatedEntityRemoval(DirectCast(Me._customerReceiptVoucher, IEntityCollection), relatedEntity, signalRelatedEntityManyToOne)
				Case "EmployeeAddition"
					MyBase.PerformRelatedEntityRemoval(DirectCast(Me._employeeAddition, IEntityCollection), relatedEntity, signalRelatedEntityManyToOne)
				Case "EmployeeBenefitsCalculation"
					MyBase.PerformRelatedEntityRemoval(DirectCast(Me._employeeBenefitsCalculation, IEntityCollection), relatedEntity, signalRelatedEntityManyToOne)
				Case "EmployeeDeduction"
					MyBase.PerformRelatedEntityRemoval(DirectCast(Me._employeeDeduction, IEntityCollection), relatedEntity, signalRelatedEntityManyToOne)
				Case "EmployeePaymentVoucher"
					MyBase.PerformRelatedEntityRemoval(DirectCast(Me._employeePaymentVoucher, IEntityCollection), relatedEntity, signalRelatedEntityManyToOne)
				Case "EmployeeReceiptVoucher"
					MyBase.PerformRelatedEntityRemoval(DirectCast(Me._employeeReceiptVoucher, IEntityCollection), relatedEntity, signalRelatedEntityManyToOne)
				Case "EmployeeSalaryDetail"
					MyBase.PerformRelatedEntityRemoval(DirectCast(Me._employeeSalaryDetail, IEntityCollection), relatedEntity, signalRelatedEntityManyToOne)
				Case "Journal"
					MyBase.PerformRelatedEntityRemoval(DirectCast(Me._journal, IEntityCollection), relatedEntity, signalRelatedEntityManyToOne)
				Case "MiscellaneousPayment"
					MyBase.PerformRelatedEntityRemoval(DirectCast(Me._miscellaneousPayment, IEntityCollection), relatedEntity, signalRelatedEntityManyToOne)
				Case "MiscellaneousRevenue"
					MyBase.PerformRelatedEntityRemoval(DirectCast(Me._miscellaneousRevenue, IEntityCollection), relatedEntity, signalRelatedEntityManyToOne)
				Case "PaymentVoucher"
					MyBase.PerformRelatedEntityRemoval(DirectCast(Me._paymentVoucher, IEntityCollection), relatedEntity, signalRelatedEntityManyToOne)
				Case "Purchase"
					MyBase.PerformRelatedEntityRemoval(DirectCast(Me._purchase, IEntityCollection), relatedEntity, signalRelatedEntityManyToOne)
				Case "PurchaseCost"
					MyBase.PerformRelatedEntityRemoval(DirectCast(Me._purchaseCost, IEntityCollection), relatedEntity, signalRelatedEntityManyToOne)
				Case "PurchaseOrder"
					MyBase.PerformRelatedEntityRemoval(DirectCast(Me._purchaseOrder, IEntityCollection), relatedEntity, signalRelatedEntityManyToOne)
				Case "PurchaseReturn"
					MyBase.PerformRelatedEntityRemoval(DirectCast(Me._purchaseReturn, IEntityCollection), relatedEntity, signalRelatedEntityManyToOne)
				Case "ReceiptVoucher"
					MyBase.PerformRelatedEntityRemoval(DirectCast(Me._receiptVoucher, IEntityCollection), relatedEntity, signalRelatedEntityManyToOne)
				Case "ServicePurchase"
					MyBase.PerformRelatedEntityRemoval(DirectCast(Me._servicePurchase, IEntityCollection), relatedEntity, signalRelatedEntityManyToOne)
				Case "Vendor"
					MyBase.PerformRelatedEntityRemoval(DirectCast(Me._vendor, IEntityCollection), relatedEntity, signalRelatedEntityManyToOne)
				' Unknown field names remove nothing and raise no error.
				Case Else
			End Select
		End Sub

		''' <summary>Gets a list of all the related entities that should be deleted in a cascade when this entity gets deleted. If an entity this entity has a depending-relationship to has already been deleted, the engine will not perform a cascaded delete on that entity. The order of deletion follows the order of the entities in the list, so the cascading works recursively.</summary>
		''' <returns>A list of IEntity objects which are all scheduled to be deleted if the delete of this entity is called and if the related entities aren't already deleted.</returns>
		Public Overrides Function GetDependingRelatedEntities() As System.Collections.Generic.List(Of IEntity)
			' Always empty, so deleting a currency schedules no related entity for cascaded delete
			' through this list.
			Dim toReturn As New System.Collections.Generic.List(Of IEntity)
			Return toReturn
		End Function

		''' <summary>Gets a list of all the related entities that have a foreign key into this entity and potentially block the delete of this entity when they are still referenced. If an entity this entity has a dependent-relationship to has already been deleted, the engine will not check that entity (which can be changed by setting ContinueDeleteWhenDependentEntityIsAlreadyDeleted). </summary>
		''' <returns>A list of IEntity objects which have a foreign key into this entity and potentially block the delete of this entity while they're still referenced.</returns>
		Public Overrides Function GetDependentRelatedEntities() As System.Collections.Generic.List(Of IEntity)
			' Always empty, so no related entity is reported here as blocking the delete of a
			' currency.
			Dim toReturn As New System.Collections.Generic.List(Of IEntity)
			Return toReturn
		End Function

		''' <summary> Gets a list of all the related entity collections (1:n relationships) where the entity collection's items has a foreign key into this entity and all are contained elements of this entity. Delete action on this entity will cascade (and then delete) all the elements in all EntityCollections returned.</summary>
		''' <returns>List of all related EntityCollections to this entity.</returns>
		Public Overrides Function GetMemberEntityCollections() As System.Collections.Generic.List(Of IEntityCollection)
			' Each relation appears here and in both Select blocks above. A new relation must be
			' added in all three places, or its collection is skipped by whichever is missed.
			Dim toReturn As New System.Collections.Generic.List(Of IEntityCollection)
			toReturn.Add(Me._assetPurchase)
			toReturn.Add(Me._bankDeposit)
			toReturn.Add(Me._bankDepositCash)
			toReturn.Add(Me._customerCreditMemo)
			toReturn.Add(Me._customerDebitMemo)
			toReturn.Add(Me._customerPaymentVoucher)
			toReturn.Add(Me._customerReceiptVoucher)
			toReturn.Add(Me._employeeAddition)
			toReturn.Add(Me._employeeBenefitsCalculation)
			toReturn.Add(Me._employeeDeduction)
			toReturn.Add(Me._employeePaymentVoucher)
			toReturn.Add(Me._employeeReceiptVoucher)
			toReturn.Add(Me._employeeSalaryDetail)
			toReturn.Add(Me._journal)
			toReturn.Add(Me._miscellaneousPayment)
			toReturn.Add(Me._miscellaneousRevenue)
			toReturn.Add(Me._paymentVoucher)
			toReturn.Add(Me._purchase)
			toReturn.Add(Me._purchaseCost)
			toReturn.Add(Me._purchaseOrder)
			toReturn.Add(Me._purchaseReturn)
			toReturn.Add(Me._receiptVoucher)
			toReturn.Add(Me._servicePurchase)
			toReturn.Add(Me._vendor)
			Return toReturn
		End Function

#End Region

#Region "Custom Methods and Properties"
		''' <summary>Retrieves the entity using a persistent storage leaf format key. </summary>
		''' <param name="strCurrencyId">PK value for Currency which data should be fetched into this Currency object</param>
		''' <returns>True if The Fetch succeeded, false otherwise</returns>
		Public Overloads Function FetchUsingPK(ByVal strCurrencyId As System.String) As Boolean
			' Passes Nothing for prefetch path, context and field list, so all fields are read and
			' no related entities are loaded.
			Return FetchUsingPK(strCurrencyId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Retrieves the entity using a persistent storage leaf format key. </summary>
		''' <param name="strCurrencyId">PK value for Currency which data should be fetched into this Currency object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>True if The Fetch succeeded, false otherwise</returns>
		Public Overloads Function FetchUsingPK(ByVal strCurrencyId As System.String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			' Nothing for context and field list, so all fields are read and only the given
			' prefetch path is used.
			Return FetchUsingPK(strCurrencyId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Retrieves the entity using a persistent storage leaf format key. </summary>
		''' <param name="strCurrencyId">PK value for Currency which data should be fetched into this Currency object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch, which will override the one in the contextToUse if present.</param>
		''' <param name="contextToUse">Context to use for fetch and inheritable prefetch path to use for this fetch. Can be Nothing.</param>
		''' <returns>True if The Fetch succeeded, false otherwise</returns>
		Public Overloads Function FetchUsingPK(ByVal strCurrencyId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			' Nothing for the field list, so all fields are read.
			Return Fetch(strCurrencyId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Retrieves the entity using a persistent storage leaf format key. </summary>
		''' <param name="strCurrencyId">PK value for Currency which data should be fetched into this Currency object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch, which will override the one in the contextToUse if present.</param>
		''' <param name="contextToUse">Context to use for fetch and inheritable prefetch path to use for this fetch. Can be Nothing.</param>
		''' <param name="excludedIncludedFields">The optional list of fields which have to be excluded or included from/for this fetch.</param>
		''' <returns>True if The Fetch succeeded, false otherwise</returns>
		Public Overloads Function FetchUsingPK(ByVal strCurrencyId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(strCurrencyId, prefetchPathToUse, contextToUse, excludedIncludedFields)

		End Function

		''' <summary >Retrieves an entity of the same type in the db using the value of this entity's PK field(s). The current values are kept, so the fields of this entity will be transformed into the fetched entity's fields. Only usable with entities which have a PK</summary>
		''' <remarks>Refetch will fail if the PK of this entity is Null or if an uniquekey in this entity already used in the db for another entity.</remarks>
		''' <returns>True if the refetch succeeded, false otherwise.</returns>
		Public overrides Function Refetch() As Boolean
			' Uses the current in-memory StrCurrencyId, so if that value was changed the row for
			' the new key is read. No prefetch path, context or field list is applied.
			return Fetch(Me.StrCurrencyId, nothing, nothing, nothing)
		End Function

		''' <summary>Returns true if the original value for the field indicated through fieldIndex was null, false otherwise</summary>
		''' <param name="fieldIndex">Index of the field to test if that field was null to begin with</param>
		''' <returns>Field.IsNull equivalent.</returns>
		Public function TestOriginalFieldValueForNull(ByVal fieldIndex as CurrencyFieldIndex) as Boolean
			Return CBool(Fields(fieldIndex).IsNull)
		End Function

		''' <summary>Returns true if the current value for the field indicated through fieldIndex is null, false otherwise</summary>
		''' <param name="fieldIndex">Index of the field to test if that field is null</param>
		''' <returns>Field.IsNull equivalent.</returns>
		Public function TestCurrentFieldValueForNull(ByVal fieldIndex as CurrencyFieldIndex) as Boolean
			Return Me.CheckIfCurrentFieldValueIsNull(fieldIndex)
		End Function

		''' <summary> Gets an ordered list of all relations the this entity has. See the class RelationCollection for more information.</summary>
		''' <returns>fully usable RelationCollection with the related information to this entity</returns>
		''' <remarks>It should be overidden in sub classes for the other, more complex relations</remarks>
		Public Overrides Function GetAllRelations() as System.Collections.Generic.List(Of SD.LLBLGen.Pro.ORMSupportClasses.IEntityRelation)
			' A new CurrencyRelations is built on every call, so each call returns a fresh list.
			return (New CurrencyRelations()).GetAllRelations()
		End Function


		''' <summary>
		''' Keeps the collection's current factory and applies no filter, so all AssetPurchase rows
		''' for this currency are read when a fetch happens.
		''' </summary>
		Public Function GetMultiAssetPurchase(ByVal forceFetch As Boolean) As  LORLETO.MelvoLor.DAL.CollectionClasses.AssetPurchaseCollection
			return GetMultiAssetPurchase(forceFetch, _assetPurchase.EntityFactoryToUse, nothing)
		End Function

		''' <summary>
		''' No filter, so all related rows are read when a fetch happens.
		''' </summary>
		Public Function GetMultiAssetPurchase(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.AssetPurchaseCollection
			return GetMultiAssetPurchase(forceFetch, entityFactoryToUse, nothing)
		End Function

		''' <summary>
		''' Keeps the collection's current factory. A Filter given while the collection is already
		''' fetched and forceFetch is False has no effect.
		''' </summary>
		Public Function GetMultiAssetPurchase(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As  LORLETO.MelvoLor.DAL.CollectionClasses.AssetPurchaseCollection
			return GetMultiAssetPurchase(forceFetch, _assetPurchase.EntityFactoryToUse, Filter)
		End Function

		Public Overridable Function GetMultiAssetPurchase(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.AssetPurchaseCollection
			' Fetches only on first access, when forced, or when the always-fetch flag is set.
			' While serializing, deserializing or in design mode no query runs and the collection
			' is returned exactly as it is, which may be empty.
			If ( (Not _alreadyFetchedAssetPurchase) Or forceFetch Or _alwaysFetchAssetPurchase) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' Enlists the collection in this entity's transaction so the read runs on the same
				' connection and sees uncommitted changes. The check keeps it from being added
				' twice.
				If Me.ParticipatesInTransaction AndAlso Not _assetPurchase.ParticipatesInTransaction Then
					Me.Transaction.Add(_assetPurchase)
				End If
				' When not forced, the collection is not cleared before the fetch, so fetched rows
				' are merged into entities already held. A forced fetch clears it first, which
				' drops any unsaved entities added to it.
				_assetPurchase.SuppressClearInGetMulti=Not forceFetch
				' Nothing keeps the factory the collection already has; a factory passed here
				' stays on the collection for later fetches too.
				If entityFactoryToUse IsNot Nothing Then
					_assetPurchase.EntityFactoryToUse = entityFactoryToUse
				End If
				' The position of Me picks which foreign key the query filters on. Here Currency
				' is the first of three many-to-one arguments, so only AssetPurchase rows pointing
				' to this currency are read, further narrowed by Filter when it is not Nothing.
				_assetPurchase.GetMultiManyToOne(Me, Nothing, Nothing, Filter)
				' Reset straight after the fetch so later GetMulti calls made directly on the
				' collection clear it as usual instead of inheriting this setting.
				_assetPurchase.SuppressClearInGetMulti=False
				' Set even when a Filter was used, so a later call without forceFetch returns this
				' filtered result rather than all related rows.
				_alreadyFetchedAssetPurchase = True
			End If
			Return _assetPurchase
		End Function

		''' <summary> Sets the collection parameters for the collection for 'AssetPurchase'. These settings will be taken into account
		''' when the property AssetPurchase is requested or GetMultiAssetPurchase is called.</summary>
		Public Overridable Sub SetCollectionParametersAssetPurchase(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Only stored on the collection; nothing is refetched here. Because the
			' already-fetched flag is not reset, these settings affect only the first fetch or a
			' forced one.
			_assetPurchase.SortClauses=sortClauses
			_assetPurchase.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub


		''' <summary>
		''' Keeps the collection's current factory and applies no filter.
		''' </summary>
		Public Function GetMultiBankDeposit(ByVal forceFetch As Boolean) As  LORLETO.MelvoLor.DAL.CollectionClasses.BankDepositCollection
			return GetMultiBankDeposit(forceFetch, _bankDeposit.EntityFactoryToUse, nothing)
		End Function

		Public Function GetMultiBankDeposit(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.BankDepositCollection
			return GetMultiBankDeposit(forceFetch, entityFactoryToUse, nothing)
		End Function

		''' <summary>
		''' Keeps the collection's current factory. The Filter is ignored unless a fetch actually
		''' runs.
		''' </summary>
		Public Function GetMultiBankDeposit(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As  LORLETO.MelvoLor.DAL.CollectionClasses.BankDepositCollection
			return GetMultiBankDeposit(forceFetch, _bankDeposit.EntityFactoryToUse, Filter)
		End Function

		Public Overridable Function GetMultiBankDeposit(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.BankDepositCollection
			If ( (Not _alreadyFetchedBankDeposit) Or forceFetch Or _alwaysFetchBankDeposit) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _bankDeposit.ParticipatesInTransaction Then
					Me.Transaction.Add(_bankDeposit)
				End If
				_bankDeposit.SuppressClearInGetMulti=Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_bankDeposit.EntityFactoryToUse = entityFactoryToUse
				End If
				' Currency is the second of two many-to-one arguments for BankDeposit; the rest of
				' this method follows the same rules as GetMultiAssetPurchase.
				_bankDeposit.GetMultiManyToOne(Nothing, Me, Filter)
				_bankDeposit.SuppressClearInGetMulti=False
				_alreadyFetchedBankDeposit = True
			End If
			Return _bankDeposit
		End Function

		''' <summary> Sets the collection parameters for the collection for 'BankDeposit'. These settings will be taken into account
		''' when the property BankDeposit is requested or GetMultiBankDeposit is called.</summary>
		Public Overridable Sub SetCollectionParametersBankDeposit(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Same as SetCollectionParametersAssetPurchase: takes effect on the next first or
			' forced fetch only.
			_bankDeposit.SortClauses=sortClauses
			_bankDeposit.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub


		''' <summary>
		''' Keeps the collection's current factory and applies no filter.
		''' </summary>
		Public Function GetMultiBankDepositCash(ByVal forceFetch As Boolean) As  LORLETO.MelvoLor.DAL.CollectionClasses.BankDepositCashCollection
			return GetMultiBankDepositCash(forceFetch, _bankDepositCash.EntityFactoryToUse, nothing)
		End Function

		Public Function GetMultiBankDepositCash(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.BankDepositCashCollection
			return GetMultiBankDepositCash(forceFetch, entityFactoryToUse, nothing)
		End Function

		''' <summary>
		''' Keeps the collection's current factory. The Filter is ignored unless a fetch actually
		''' runs.
		''' </summary>
		Public Function GetMultiBankDepositCash(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As  LORLETO.MelvoLor.DAL.CollectionClasses.BankDepositCashCollection
			return GetMultiBankDepositCash(forceFetch, _bankDepositCash.EntityFactoryToUse, Filter)
		End Function

		Public Overridable Function GetMultiBankDepositCash(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.BankDepositCashCollection
			If ( (Not _alreadyFetchedBankDepositCash) Or forceFetch Or _alwaysFetchBankDepositCash) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				If Me.ParticipatesInTransaction AndAlso Not _bankDepositCash.ParticipatesInTransaction Then
					Me.Transaction.Add(_bankDepositCash)
				End If
				_bankDepositCash.SuppressClearInGetMulti=Not forceFetch
				If entityFactoryToUse IsNot Nothing Then
					_bankDepositCash.EntityFactoryToUse = entityFactoryToUse
				End If
				' Currency is the third of three many-to-one arguments for BankDepositCash; the
				' rest of this method follows the same rules as GetMultiAssetPurchase.
				_bankDepositCash.GetMultiManyToOne(Nothing, Nothing, Me, Filter)
				_bankDepositCash.SuppressClearInGetMulti=False
				_alreadyFetchedBankDepositCash = True
			End If
			Return _bankDepositCash
		End Function

		''' <summary> Sets the collection parameters for the collection for 'BankDepositCash'. These settings will be taken into account
		''' when the property BankDepositCash is requested or GetMultiBankDepositCash is called.</summary>
		Public Overridable Sub SetCollectionParametersBankDepositCash(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' Same as SetCollectionParametersAssetPurchase: takes effect on the next first or
			' forced fetch only.
			_bankDepositCash.SortClauses=sortClauses
			_bankDepositCash.MaxNumberOfItemsToReturn=maxNumberOfItemsToReturn
		End Sub


		''' <summary>
		''' Keeps the collection's current factory and applies no filter.
		''' </summary>
		Public Overloads Function GetMultiCustomerCreditMemo(ByVal forceFetch As Boolean) As  LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCreditMemoCollection
			return GetMultiCustomerCreditMemo(forceFetch, _customerCreditMemo.EntityFactoryToUse, nothing)
		End Function
#End Region

	End Class
End Namespace
