Imports System

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses


Namespace EntityClasses
	Partial Public MustInherit Class PaymentTypeEntityBase
		Inherits CommonEntityBase

        ''' <summary> Overriding. 
		''' </summary>
		''' <param name="relatedEntity">Related Entity to set as a releated entity</param>
        ''' <param name="fieldName">Name of the field mapped onto the releated entity and referencing the current entity.</param>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(relatedEntity As IEntity, fieldName As String)
			' Called when a related entity points its reference at this one. The Case names must
			' match the field names used for this relation on the related side. An unknown name
			' falls through with no effect. A relatedEntity of the wrong type throws an
			' InvalidCastException in DirectCast.
			Select Case fieldName
				Case "BankDepositDetail"
					' Adds to the collection's CollectionCore directly, the same way in every case
					' below.
					DirectCast(Me._bankDepositDetail, CollectionCore(Of BankDepositDetailEntity)).Add(DirectCast(relatedEntity, BankDepositDetailEntity))
				Case "CustomerPaymentVoucher"
					DirectCast(Me._customerPaymentVoucher, CollectionCore(Of CustomerPaymentVoucherEntity)).Add(DirectCast(relatedEntity, CustomerPaymentVoucherEntity))
				Case "CustomerReceiptVoucher"
					DirectCast(Me._customerReceiptVoucher, CollectionCore(Of CustomerReceiptVoucherEntity)).Add(DirectCast(relatedEntity, CustomerReceiptVoucherEntity))
				Case "EmployeePaymentVoucher"
					DirectCast(Me._employeePaymentVoucher, CollectionCore(Of EmployeePaymentVoucherEntity)).Add(DirectCast(relatedEntity, EmployeePaymentVoucherEntity))
				Case "EmployeeReceiptVoucher"
					DirectCast(Me._employeeReceiptVoucher, CollectionCore(Of EmployeeReceiptVoucherEntity)).Add(DirectCast(relatedEntity, EmployeeReceiptVoucherEntity))
				Case "EmployeeSalaryDetail"
					DirectCast(Me._employeeSalaryDetail, CollectionCore(Of EmployeeSalaryDetailEntity)).Add(DirectCast(relatedEntity, EmployeeSalaryDetailEntity))
				Case "MiscellaneousPayment"
					DirectCast(Me._miscellaneousPayment, CollectionCore(Of MiscellaneousPaymentEntity)).Add(DirectCast(relatedEntity, MiscellaneousPaymentEntity))
				Case "MiscellaneousRevenue"
					DirectCast(Me._miscellaneousRevenue, CollectionCore(Of MiscellaneousRevenueEntity)).Add(DirectCast(relatedEntity, MiscellaneousRevenueEntity))
				Case "PospaymentDetail"
					DirectCast(Me._pospaymentDetail, CollectionCore(Of PospaymentDetailEntity)).Add(DirectCast(relatedEntity, PospaymentDetailEntity))
				Case "VendorPaymentVoucher"
					DirectCast(Me._vendorPaymentVoucher, CollectionCore(Of VendorPaymentVoucherEntity)).Add(DirectCast(relatedEntity, VendorPaymentVoucherEntity))
				Case "VendorReceiptVoucher"
					DirectCast(Me._vendorReceiptVoucher, CollectionCore(Of VendorReceiptVoucherEntity)).Add(DirectCast(relatedEntity, VendorReceiptVoucherEntity))
				Case "Withdrawal"
					DirectCast(Me._withdrawal, CollectionCore(Of WithdrawalEntity)).Add(DirectCast(relatedEntity, WithdrawalEntity))
			End Select
		End Sub

		''' <summary> Overriding.</summary>
		''' <param name="relatedEntity">Entity to unset as a related entity</param>
        ''' <param name="fieldName">Name of the field mapped onto the releated entity and referencing the current entity.</param>
        ''' <param name="signalRelatedEntityManyToOne">when set to true, the m:1 related entity will receive a Remove() call for the current entity Otherwise it won't.</param>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(relatedEntity As IEntity, fieldName As String, signalRelatedEntityManyToOne As Boolean)
			' Reverses SetRelatedEntity for the same field names. An unknown name is ignored.
			' signalRelatedEntityManyToOne is passed through unchanged to the base removal.
			Select Case fieldName
				Case "BankDepositDetail"
					MyBase.PerformRelatedEntityRemoval(DirectCast(Me._bankDepositDetail, IEntityCollection), relatedEntity, signalRelatedEntityManyToOne)
				Case "CustomerPaymentVoucher"
					MyBase.PerformRelatedEntityRemoval(DirectCast(Me._customerPaymentVoucher, IEntityCollection), relatedEntity, signalRelatedEntityManyToOne)
				Case "CustomerReceiptVoucher"
					MyBase.PerformRelatedEntityRemoval(DirectCast(Me._customerReceiptVoucher, IEntityCollection), relatedEntity, signalRelatedEntityManyToOne)
				Case "EmployeePaymentVoucher"
					MyBase.PerformRelatedEntityRemoval(DirectCast(Me._employeePaymentVoucher, IEntityCollection), relatedEntity, signalRelatedEntityManyToOne)
				Case "EmployeeReceiptVoucher"
					MyBase.PerformRelatedEntityRemoval(DirectCast(Me._employeeReceiptVoucher, IEntityCollection), relatedEntity, signalRelatedEntityManyToOne)
				Case "EmployeeSalaryDetail"
					MyBase.PerformRelatedEntityRemoval(DirectCast(Me._employeeSalaryDetail, IEntityCollection), relatedEntity, signalRelatedEntityManyToOne)
				Case "MiscellaneousPayment"
					MyBase.PerformRelatedEntityRemoval(DirectCast(Me._miscellaneousPayment, IEntityCollection), relatedEntity, signalRelatedEntityManyToOne)
				Case "MiscellaneousRevenue"
					MyBase.PerformRelatedEntityRemoval(DirectCast(Me._miscellaneousRevenue, IEntityCollection), relatedEntity, signalRelatedEntityManyToOne)
				Case "PospaymentDetail"
					MyBase.PerformRelatedEntityRemoval(DirectCast(Me._pospaymentDetail, IEntityCollection), relatedEntity, signalRelatedEntityManyToOne)
				Case "VendorPaymentVoucher"
					MyBase.PerformRelatedEntityRemoval(DirectCast(Me._vendorPaymentVoucher, IEntityCollection), relatedEntity, signalRelatedEntityManyToOne)
				Case "VendorReceiptVoucher"
					MyBase.PerformRelatedEntityRemoval(DirectCast(Me._vendorReceiptVoucher, IEntityCollection), relatedEntity, signalRelatedEntityManyToOne)
				Case "Withdrawal"
					MyBase.PerformRelatedEntityRemoval(DirectCast(Me._withdrawal, IEntityCollection), relatedEntity, signalRelatedEntityManyToOne)
			End Select
		End Sub

		''' <summary> Gets a list of all entities the Entity references using Keep Alive Reference, requiring recursive processing for a save call.</summary>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' Always empty: every relation handled in this class is a collection, and collections
			' are reported through GetMemberEntityCollections instead.
			Dim toReturn As New List(Of IEntity)
			Return toReturn
		End Function

        ''' <summary> Gets a list of all entities the Entity references using Keep Alive Reference, which need to be persisted BEFORE the save on this entity </summary>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			' Always empty for the same reason, so no single related entity has to be saved before
			' this one.
			Dim toReturn As New List(Of IEntity)
			Return toReturn
		End Function

        ''' <summary> Gets a list of all entities the Entity references via its member fields, requiring recursive processing for a save call.</summary>
        Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
            ' Lists all twelve member collections so that a recursive save reaches them. A new 1:m
            ' relation must be added here as well as to SetRelatedEntity and UnsetRelatedEntity,
            ' or its entities are skipped.
            Dim toReturn As New List(Of IEntityCollection)
            toReturn.Add(Me._bankDepositDetail)
            toReturn.Add(Me._customerPaymentVoucher)
            toReturn.Add(Me._customerReceiptVoucher)
            toReturn.Add(Me._employeePaymentVoucher)
            toReturn.Add(Me._employeeReceiptVoucher)
            toReturn.Add(Me._employeeSalaryDetail)
            toReturn.Add(Me._miscellaneousPayment)
            toReturn.Add(Me._miscellaneousRevenue)
            toReturn.Add(Me._pospaymentDetail)
            toReturn.Add(Me._vendorPaymentVoucher)
            toReturn.Add(Me._vendorReceiptVoucher)
            toReturn.Add(Me._withdrawal)
            Return toReturn
        End Function

		''' <summary> Performs the fetch of the entity from the database and discARding any current object contents, if any.</summary>
		Public Function FetchUsingPK(intPaymentTypeId As Integer) As Boolean
			' Nothing for the prefetch path, context and field list means a plain fetch of all
			' fields with no related data.
			Return FetchUsingPK(intPaymentTypeId, Nothing, Nothing, Nothing)
		End Function

		''' <summary> Performs the fetch of the entity from the database and discARding any current object contents, if any. Uses the passed-in prefetch path.</summary>
		Public Function FetchUsingPK(intPaymentTypeId As Integer, prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(intPaymentTypeId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary> Performs the fetch of the entity from the database and discARding any current object contents, if any. Uses the passed-in prefetch path. Uses the passed-in Context instance. </summary>
		Public Function FetchUsingPK(intPaymentTypeId As Integer, prefetchPathToUse As IPrefetchPath, contextToUse As Context) As Boolean
			' Goes straight to Fetch. This gives the same result as calling the four-argument
			' overload with Nothing for the excluded fields.
			Return Fetch(intPaymentTypeId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary> Performs the fetch of the entity from the database and discARding any current object contents, if any. Uses the passed-in prefetch path. Uses the passed-in Context instance and excluded fields.</summary>
		Public Function FetchUsingPK(intPaymentTypeId As Integer, prefetchPathToUse As IPrefetchPath, contextToUse As Context, excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Return Fetch(intPaymentTypeId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function

		''' <summary> Refetches this entity from the persistent storage.</summary>
		Public Overrides Function Refetch() As Boolean
			' Uses the key value the entity holds now. No prefetch path, context or field list is
			' passed, so fields excluded on an earlier fetch are loaded this time and related data
			' is not prefetched.
			Return Fetch(Me.IntPaymentTypeId, Nothing, Nothing, Nothing)
		End Function

		''' <summary> Determines whether the field at the fieldIndex is changed and contains a NULL value in the database</summary>
		Public Function TestOriginalFieldValueForNull(fieldIndex As PaymentTypeFieldIndex) As Boolean
			' Reads the IsNull flag stored on the field object itself, not the current value. For
			' the current value in memory, TestCurrentFieldValueForNull is the one to use.
			Return MyBase.Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary> Determines whether the field at the fieldIndex contains a NULL value in the database</summary>
		Public Function TestCurrentFieldValueForNull(fieldIndex As PaymentTypeFieldIndex) As Boolean
			' CInt turns the enum into a field position, so PaymentTypeFieldIndex must stay in the
			' same order as the entity's fields.
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary> Gets all the relations of this entity.</summary>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' Builds a new PaymentTypeRelations on every call.
			Return New PaymentTypeRelations().GetAllRelations()
		End Function

		''' <summary> Retrieves all related entities of type 'BankDepositDetailEntity' using a relation of type '1:m'. Depeding on forceFetch, the data could by fetched from the persisted collection in this entity instance. Using forceFetch will always result in a fetch of the collection from the persistent storage. </summary>
		Public Function GetMultiBankDepositDetail(forceFetch As Boolean) As BankDepositDetailCollection
			' Passing the collection's own factory and a Nothing filter gives the same result as
			' the full overload with no extra restriction.
			Return GetMultiBankDepositDetail(forceFetch, _bankDepositDetail.EntityFactoryToUse, CType(Nothing, IPredicateExpression))
		End Function

		''' <summary> Retrieves all related entities of type 'BankDepositDetailEntity' using a relation of type '1:m'. Depeding on forceFetch, the data could by fetched from the persisted collection in this entity instance. Using forceFetch will always result in a fetch of the collection from the persistent storage. Uses a specific entityFactory to retrieve the adapter specialization from.</summary>
		Public Function GetMultiBankDepositDetail(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As BankDepositDetailCollection
			Return GetMultiBankDepositDetail(forceFetch, entityFactoryToUse, CType(Nothing, IPredicateExpression))
		End Function

		''' <summary> Retrieves all related entities of type 'BankDepositDetailEntity' using a relation of type '1:m'. Depeding on forceFetch, the data could by fetched from the persisted collection in this entity instance. Using forceFetch will always result in a fetch of the collection from the persistent storage. Uses Filter to further limit the set of objects returned.</summary>
		Public Function GetMultiBankDepositDetail(forceFetch As Boolean, Filter As IPredicateExpression) As BankDepositDetailCollection
			' Keeps the current factory and only narrows the result by Filter.
			Return GetMultiBankDepositDetail(forceFetch, _bankDepositDetail.EntityFactoryToUse, Filter)
		End Function

		''' <summary> Retrieves all related entities of type 'BankDepositDetailEntity' using a relation of type '1:m'. Depeding on forceFetch, the data could by fetched from the persisted collection in this entity instance. Using forceFetch will always result in a fetch of the collection from the persistent storage. Uses Filter to further limit the set of objects returned. Uses a specific entityFactory to retrieve the adapter specialization from.</summary>
		Public Overridable Function GetMultiBankDepositDetail(forceFetch As Boolean, entityFactoryToUse As IEntityFactory, Filter As IPredicateExpression) As BankDepositDetailCollection
			' Fetches only when the collection has not been loaded yet, or when the caller forces
			' it, or when the always-fetch flag is set. It never fetches while the entity is being
			' serialized or deserialized or is used in a designer, because reading the collection
			' then must not reach the database. In those cases the cached collection is returned
			' as it is, which may be empty.
			If (Not _alreadyFetchedBankDepositDetail Or forceFetch Or _alwaysFetchBankDepositDetail) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				' Enlists the collection in this entity's transaction so the fetch runs inside
				' that same transaction. The check keeps the collection from being added to the
				' transaction a second time on a repeated call.
				If MyBase.ParticipatesInTransaction AndAlso Not _bankDepositDetail.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_bankDepositDetail)
				End If
				' Without forceFetch, entities already in the collection, such as ones added in
				' memory, are kept and the fetched rows are merged in. With forceFetch, the
				' collection is cleared first.
				_bankDepositDetail.SuppressClearInGetMulti = Not forceFetch
				' A Nothing factory leaves the collection's current factory in place. The shorter
				' overloads pass that same factory back in.
				If Not entityFactoryToUse Is Nothing Then
					_bankDepositDetail.EntityFactoryToUse = entityFactoryToUse
				End If
				' The position of Me in the argument list selects which many-to-one relation the
				' filter is built on. The Nothing slots put no restriction on the other relations.
				' The optional Filter is applied on top of that restriction.
				_bankDepositDetail.GetMultiManyToOne(Nothing, Me, Filter)
				' Restored right after the fetch so that a later GetMulti call made directly on
				' the collection clears it as usual.
				_bankDepositDetail.SuppressClearInGetMulti = False
				' Set even when no rows come back, so an empty result is not fetched again on
				' every read. Only forceFetch or the always-fetch flag causes a new fetch after
				' this.
				_alreadyFetchedBankDepositDetail = True
			End If
			' The same collection instance is returned every time, so callers share it with this
			' entity.
			Return _bankDepositDetail
		End Function

		''' <summary> Sets the collection parameters for the collection for 'BankDepositDetail'. These settings will be taken into account when the property BankDepositDetail is requested or GetMultiBankDepositDetail is called.</summary>
		Public Overridable Sub SetCollectionParametersBankDepositDetail(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			' These settings only affect the next actual fetch. If the collection is already
			' loaded, they take effect only after a call with forceFetch or with always-fetch set.
			' Items already in the collection are not re-sorted or trimmed.
			_bankDepositDetail.SortClauses = sortClauses
			_bankDepositDetail.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves all related entities of type 'CustomerPaymentVoucherEntity' using a relation of type '1:m'. Depeding on forceFetch, the data could by fetched from the persisted collection in this entity instance. Using forceFetch will always result in a fetch of the collection from the persistent storage. </summary>
		Public Function GetMultiCustomerPaymentVoucher(forceFetch As Boolean) As CustomerPaymentVoucherCollection
			' Same forwarding as GetMultiBankDepositDetail: the current factory is kept and no
			' extra filter is applied.
			Return GetMultiCustomerPaymentVoucher(forceFetch, _customerPaymentVoucher.EntityFactoryToUse, CType(Nothing, IPredicateExpression))
		End Function

		''' <summary> Retrieves all related entities of type 'CustomerPaymentVoucherEntity' using a relation of type '1:m'. Depeding on forceFetch, the data could by fetched from the persisted collection in this entity instance. Using forceFetch will always result in a fetch of the collection from the persistent storage. Uses a specific entityFactory to retrieve the adapter specialization from.</summary>
		Public Function GetMultiCustomerPaymentVoucher(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As CustomerPaymentVoucherCollection
			Return GetMultiCustomerPaymentVoucher(forceFetch, entityFactoryToUse, CType(Nothing, IPredicateExpression))
		End Function

		''' <summary> Retrieves all related entities of type 'CustomerPaymentVoucherEntity' using a relation of type '1:m'. Depeding on forceFetch, the data could by fetched from the persisted collection in this entity instance. Using forceFetch will always result in a fetch of the collection from the persistent storage. Uses Filter to further limit the set of objects returned.</summary>
		Public Function GetMultiCustomerPaymentVoucher(forceFetch As Boolean, Filter As IPredicateExpression) As CustomerPaymentVoucherCollection
			Return GetMultiCustomerPaymentVoucher(forceFetch, _customerPaymentVoucher.EntityFactoryToUse, Filter)
		End Function

		''' <summary> Retrieves all related entities of type 'CustomerPaymentVoucherEntity' using a relation of type '1:m'. Depeding on forceFetch, the data could by fetched from the persisted collection in this entity instance. Using forceFetch will always result in a fetch of the collection from the persistent storage. Uses Filter to further limit the set of objects returned. Uses a specific entityFactory to retrieve the adapter specialization from.</summary>
		Public Overridable Function GetMultiCustomerPaymentVoucher(forceFetch As Boolean, entityFactoryToUse As IEntityFactory, Filter As IPredicateExpression) As CustomerPaymentVoucherCollection
			' Same fetch rules as GetMultiBankDepositDetail, applied to the customer payment
			' vouchers.
			If (Not _alreadyFetchedCustomerPaymentVoucher Or forceFetch Or _alwaysFetchCustomerPaymentVoucher) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _customerPaymentVoucher.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_customerPaymentVoucher)
				End If
				_customerPaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_customerPaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' Here Me is the sixth argument. Moving it to another slot would filter on a
				' different many-to-one relation of the voucher.
				_customerPaymentVoucher.GetMultiManyToOne(Nothing, Nothing, Nothing, Nothing, Nothing, Me, Filter)
				_customerPaymentVoucher.SuppressClearInGetMulti = False
				' Set even for an empty result; only forceFetch or always-fetch causes another
				' fetch after this.
				_alreadyFetchedCustomerPaymentVoucher = True
			End If
			Return _customerPaymentVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'CustomerPaymentVoucher'. These settings will be taken into account when the property CustomerPaymentVoucher is requested or GetMultiCustomerPaymentVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersCustomerPaymentVoucher(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			' Takes effect only on the next actual fetch, as with the bank deposit details.
			_customerPaymentVoucher.SortClauses = sortClauses
			_customerPaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves all related entities of type 'CustomerReceiptVoucherEntity' using a relation of type '1:m'. Depeding on forceFetch, the data could by fetched from the persisted collection in this entity instance. Using forceFetch will always result in a fetch of the collection from the persistent storage. </summary>
		Public Function GetMultiCustomerReceiptVoucher(forceFetch As Boolean) As CustomerReceiptVoucherCollection
			Return GetMultiCustomerReceiptVoucher(forceFetch, _customerReceiptVoucher.EntityFactoryToUse, CType(Nothing, IPredicateExpression))
		End Function

		''' <summary> Retrieves all related entities of type 'CustomerReceiptVoucherEntity' using a relation of type '1:m'. Depeding on forceFetch, the data could by fetched from the persisted collection in this entity instance. Using forceFetch will always result in a fetch of the collection from the persistent storage. Uses a specific entityFactory to retrieve the adapter specialization from.</summary>
		Public Function GetMultiCustomerReceiptVoucher(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As CustomerReceiptVoucherCollection
			Return GetMultiCustomerReceiptVoucher(forceFetch, entityFactoryToUse, CType(Nothing, IPredicateExpression))
		End Function

		''' <summary> Retrieves all related entities of type 'CustomerReceiptVoucherEntity' using a relation of type '1:m'. Depeding on forceFetch, the data could by fetched from the persisted collection in this entity instance. Using forceFetch will always result in a fetch of the collection from the persistent storage. Uses Filter to further limit the set of objects returned.</summary>
		Public Function GetMultiCustomerReceiptVoucher(forceFetch As Boolean, Filter As IPredicateExpression) As CustomerReceiptVoucherCollection
			Return GetMultiCustomerReceiptVoucher(forceFetch, _customerReceiptVoucher.EntityFactoryToUse, Filter)
		End Function

		''' <summary> Retrieves all related entities of type 'CustomerReceiptVoucherEntity' using a relation of type '1:m'. Depeding on forceFetch, the data could by fetched from the persisted collection in this entity instance. Using forceFetch will always result in a fetch of the collection from the persistent storage. Uses Filter to further limit the set of objects returned. Uses a specific entityFactory to retrieve the adapter specialization from.</summary>
		Public Overridable Function GetMultiCustomerReceiptVoucher(forceFetch As Boolean, entityFactoryToUse As IEntityFactory, Filter As IPredicateExpression) As CustomerReceiptVoucherCollection
			' Same fetch rules as GetMultiBankDepositDetail, applied to the customer receipt
			' vouchers.
			If (Not _alreadyFetchedCustomerReceiptVoucher Or forceFetch Or _alwaysFetchCustomerReceiptVoucher) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _customerReceiptVoucher.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_customerReceiptVoucher)
				End If
				_customerReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_customerReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' Me is again the sixth argument, matching the layout of the customer payment
				' vouchers.
				_customerReceiptVoucher.GetMultiManyToOne(Nothing, Nothing, Nothing, Nothing, Nothing, Me, Filter)
				_customerReceiptVoucher.SuppressClearInGetMulti = False
				_alreadyFetchedCustomerReceiptVoucher = True
			End If
			Return _customerReceiptVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'CustomerReceiptVoucher'. These settings will be taken into account when the property CustomerReceiptVoucher is requested or GetMultiCustomerReceiptVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersCustomerReceiptVoucher(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			' Takes effect only on the next actual fetch.
			_customerReceiptVoucher.SortClauses = sortClauses
			_customerReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves all related entities of type 'EmployeePaymentVoucherEntity' using a relation of type '1:m'. Depeding on forceFetch, the data could by fetched from the persisted collection in this entity instance. Using forceFetch will always result in a fetch of the collection from the persistent storage. </summary>
		Public Function GetMultiEmployeePaymentVoucher(forceFetch As Boolean) As EmployeePaymentVoucherCollection
			Return GetMultiEmployeePaymentVoucher(forceFetch, _employeePaymentVoucher.EntityFactoryToUse, CType(Nothing, IPredicateExpression))
		End Function

		''' <summary> Retrieves all related entities of type 'EmployeePaymentVoucherEntity' using a relation of type '1:m'. Depeding on forceFetch, the data could by fetched from the persisted collection in this entity instance. Using forceFetch will always result in a fetch of the collection from the persistent storage. Uses a specific entityFactory to retrieve the adapter specialization from.</summary>
		Public Function GetMultiEmployeePaymentVoucher(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As EmployeePaymentVoucherCollection
			Return GetMultiEmployeePaymentVoucher(forceFetch, entityFactoryToUse, CType(Nothing, IPredicateExpression))
		End Function

		''' <summary> Retrieves all related entities of type 'EmployeePaymentVoucherEntity' using a relation of type '1:m'. Depeding on forceFetch, the data could by fetched from the persisted collection in this entity instance. Using forceFetch will always result in a fetch of the collection from the persistent storage. Uses Filter to further limit the set of objects returned.</summary>
		Public Function GetMultiEmployeePaymentVoucher(forceFetch As Boolean, Filter As IPredicateExpression) As EmployeePaymentVoucherCollection
			Return GetMultiEmployeePaymentVoucher(forceFetch, _employeePaymentVoucher.EntityFactoryToUse, Filter)
		End Function

		''' <summary> Retrieves all related entities of type 'EmployeePaymentVoucherEntity' using a relation of type '1:m'. Depeding on forceFetch, the data could by fetched from the persisted collection in this entity instance. Using forceFetch will always result in a fetch of the collection from the persistent storage. Uses Filter to further limit the set of objects returned. Uses a specific entityFactory to retrieve the adapter specialization from.</summary>
		Public Overridable Function GetMultiEmployeePaymentVoucher(forceFetch As Boolean, entityFactoryToUse As IEntityFactory, Filter As IPredicateExpression) As EmployeePaymentVoucherCollection
			' Same fetch rules as GetMultiBankDepositDetail, applied to the employee payment
			' vouchers.
			If (Not _alreadyFetchedEmployeePaymentVoucher Or forceFetch Or _alwaysFetchEmployeePaymentVoucher) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _employeePaymentVoucher.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_employeePaymentVoucher)
				End If
				_employeePaymentVoucher.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_employeePaymentVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' Here Me is the seventh of eight arguments. Its slot is the one that names this
				' entity's relation.
				_employeePaymentVoucher.GetMultiManyToOne(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Filter)
				_employeePaymentVoucher.SuppressClearInGetMulti = False
				_alreadyFetchedEmployeePaymentVoucher = True
			End If
			Return _employeePaymentVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'EmployeePaymentVoucher'. These settings will be taken into account when the property EmployeePaymentVoucher is requested or GetMultiEmployeePaymentVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersEmployeePaymentVoucher(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			' Takes effect only on the next actual fetch.
			_employeePaymentVoucher.SortClauses = sortClauses
			_employeePaymentVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves all related entities of type 'EmployeeReceiptVoucherEntity' using a relation of type '1:m'. Depeding on forceFetch, the data could by fetched from the persisted collection in this entity instance. Using forceFetch will always result in a fetch of the collection from the persistent storage. </summary>
		Public Function GetMultiEmployeeReceiptVoucher(forceFetch As Boolean) As EmployeeReceiptVoucherCollection
			Return GetMultiEmployeeReceiptVoucher(forceFetch, _employeeReceiptVoucher.EntityFactoryToUse, CType(Nothing, IPredicateExpression))
		End Function

		''' <summary> Retrieves all related entities of type 'EmployeeReceiptVoucherEntity' using a relation of type '1:m'. Depeding on forceFetch, the data could by fetched from the persisted collection in this entity instance. Using forceFetch will always result in a fetch of the collection from the persistent storage. Uses a specific entityFactory to retrieve the adapter specialization from.</summary>
		Public Function GetMultiEmployeeReceiptVoucher(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As EmployeeReceiptVoucherCollection
			Return GetMultiEmployeeReceiptVoucher(forceFetch, entityFactoryToUse, CType(Nothing, IPredicateExpression))
		End Function

		''' <summary> Retrieves all related entities of type 'EmployeeReceiptVoucherEntity' using a relation of type '1:m'. Depeding on forceFetch, the data could by fetched from the persisted collection in this entity instance. Using forceFetch will always result in a fetch of the collection from the persistent storage. Uses Filter to further limit the set of objects returned.</summary>
		Public Function GetMultiEmployeeReceiptVoucher(forceFetch As Boolean, Filter As IPredicateExpression) As EmployeeReceiptVoucherCollection
			Return GetMultiEmployeeReceiptVoucher(forceFetch, _employeeReceiptVoucher.EntityFactoryToUse, Filter)
		End Function

		''' <summary> Retrieves all related entities of type 'EmployeeReceiptVoucherEntity' using a relation of type '1:m'. Depeding on forceFetch, the data could by fetched from the persisted collection in this entity instance. Using forceFetch will always result in a fetch of the collection from the persistent storage. Uses Filter to further limit the set of objects returned. Uses a specific entityFactory to retrieve the adapter specialization from.</summary>
		Public Overridable Function GetMultiEmployeeReceiptVoucher(forceFetch As Boolean, entityFactoryToUse As IEntityFactory, Filter As IPredicateExpression) As EmployeeReceiptVoucherCollection
			' Same fetch rules as GetMultiBankDepositDetail, applied to the employee receipt
			' vouchers.
			If (Not _alreadyFetchedEmployeeReceiptVoucher Or forceFetch Or _alwaysFetchEmployeeReceiptVoucher) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
				If MyBase.ParticipatesInTransaction AndAlso Not _employeeReceiptVoucher.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_employeeReceiptVoucher)
				End If
				_employeeReceiptVoucher.SuppressClearInGetMulti = Not forceFetch
				If Not entityFactoryToUse Is Nothing Then
					_employeeReceiptVoucher.EntityFactoryToUse = entityFactoryToUse
				End If
				' Me is the seventh argument, matching the layout of the employee payment
				' vouchers.
				_employeeReceiptVoucher.GetMultiManyToOne(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Filter)
				_employeeReceiptVoucher.SuppressClearInGetMulti = False
				_alreadyFetchedEmployeeReceiptVoucher = True
			End If
			Return _employeeReceiptVoucher
		End Function

		''' <summary> Sets the collection parameters for the collection for 'EmployeeReceiptVoucher'. These settings will be taken into account when the property EmployeeReceiptVoucher is requested or GetMultiEmployeeReceiptVoucher is called.</summary>
		Public Overridable Sub SetCollectionParametersEmployeeReceiptVoucher(maxNumberOfItemsToReturn As Long, sortClauses As ISortExpression)
			' Takes effect only on the next actual fetch.
			_employeeReceiptVoucher.SortClauses = sortClauses
			_employeeReceiptVoucher.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary> Retrieves all related entities of type 'EmployeeSalaryDetailEntity' using a relation of type '1:m'. Depeding on forceFetch, the data could by fetched from the persisted collection in this entity instance. Using forceFetch will always result in a fetch of the collection from the persistent storage. </summary>
		Public Function GetMultiEmployeeSalaryDetail(forceFetch As Boolean) As EmployeeSalaryDetailCollection
			' Forwards with the collection's current factory and no extra filter.
			Return GetMultiEmployeeSalaryDetail(forceFetch, _employeeSalaryDetail.EntityFactoryToUse, CType(Nothing, IPredicateExpression))
		End Function

		''' <summary> Retrieves all related entities of type 'EmployeeSalaryDetailEntity' using a relation of type '1:m'. Depeding on forceFetch, the data could by fetched from the persisted collection in this entity instance. Using forceFetch will always result in a fetch of the collection from the persistent storage. Uses a specific entityFactory to retrieve the adapter specialization from.</summary>
		Public Function GetMultiEmployeeSalaryDetail(forceFetch As Boolean, entityFactoryToUse As IEntityFactory) As EmployeeSalaryDetailCollection
			' Only the factory changes; no extra filter is applied.
			Return GetMultiEmployeeSalaryDetail(forceFetch, entityFactoryToUse, CType(Nothing, IPredicateExpression))
		End Function

		''' <summary> Retrieves all related entities of type 'EmployeeSalaryDetailEntity' using a relation of type '1:m'. Depeding on forceFetch, the data could by fetched from the persisted collection in this entity instance. Using forceFetch will always result in a fetch of the collection from the persistent storage. Uses Filter to further limit the set of objects returned.</summary>
		Public Function GetMultiEmployeeSalaryDetail(forceFetch As Boolean, Filter As IPredicateExpression) As EmployeeSalaryDetailCollection
			' Keeps the current factory and narrows the result by Filter only.
			Return GetMultiEmployeeSalaryDetail(forceFetch, _employeeSalaryDetail.EntityFactoryToUse, Filter)
		End Function

	End Class
End Namespace
