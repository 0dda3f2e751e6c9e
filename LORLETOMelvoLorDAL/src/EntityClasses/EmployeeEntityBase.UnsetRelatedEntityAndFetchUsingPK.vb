Imports System.ComponentModel
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses


Namespace EntityClasses
	Partial Public MustInherit Class EmployeeEntityBase
		Inherits CommonEntityBase
        ''' <summary>See base class</summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
        Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
            ' Dispatch is on the relation name. A name that matches no case falls through and
            ' changes nothing. The first eight names are single references and are detached
            ' through their own desetup routine. The rest are 1:n collections, from which only
            ' relatedEntity is removed.
            Select Case fieldName
                Case "AccountLeaveAllowance"
                    DesetupSyncAccountLeaveAllowance(False, True)

                Case "AccountLoan"
                    DesetupSyncAccountLoan(False, True)

                Case "AccountSalary"
                    DesetupSyncAccountSalary(False, True)

                Case "AccountSocialSecurity"
                    DesetupSyncAccountSocialSecurity(False, True)

                Case "AccountIndemnityAllowance"
                    DesetupSyncAccountIndemnityAllowance(False, True)

                Case "EmployeeDepartment"
                    DesetupSyncEmployeeDepartment(False, True)

                Case "EmployeeJobTitle"
                    DesetupSyncEmployeeJobTitle(False, True)

                Case "EmployeeNationality"
                    DesetupSyncEmployeeNationality(False, True)

                ' From here on, relatedEntity and signalRelatedEntityManyToOne are passed to the
                ' removal. The single-reference cases above use neither argument.
                Case "CustomerAssetSale"
                    MyBase.PerformRelatedEntityRemoval(_customerAssetSale, relatedEntity, signalRelatedEntityManyToOne)

                Case "CustomerQuotation"
                    MyBase.PerformRelatedEntityRemoval(_customerQuotation, relatedEntity, signalRelatedEntityManyToOne)

                Case "CustomerSale"
                    MyBase.PerformRelatedEntityRemoval(_customerSale, relatedEntity, signalRelatedEntityManyToOne)

                Case "CustomerServiceSale"
                    MyBase.PerformRelatedEntityRemoval(_customerServiceSale, relatedEntity, signalRelatedEntityManyToOne)

                Case "EmployeeAddition"
                    MyBase.PerformRelatedEntityRemoval(_employeeAddition, relatedEntity, signalRelatedEntityManyToOne)

                Case "EmployeeBenefitsCalculation"
                    MyBase.PerformRelatedEntityRemoval(_employeeBenefitsCalculation, relatedEntity, signalRelatedEntityManyToOne)

                Case "EmployeeDeduction"
                    MyBase.PerformRelatedEntityRemoval(_employeeDeduction, relatedEntity, signalRelatedEntityManyToOne)

                Case "EmployeePaymentVoucher"
                    MyBase.PerformRelatedEntityRemoval(_employeePaymentVoucher, relatedEntity, signalRelatedEntityManyToOne)

                Case "EmployeeReceiptVoucher"
                    MyBase.PerformRelatedEntityRemoval(_employeeReceiptVoucher, relatedEntity, signalRelatedEntityManyToOne)

                Case "EmployeeSalaryDetail"
                    MyBase.PerformRelatedEntityRemoval(_employeeSalaryDetail, relatedEntity, signalRelatedEntityManyToOne)

            End Select
        End Sub

        ''' <summary>creates and returns a list of all related entities dependent on this entity which will be deleted together with this entity (cascading).</summary>
        ''' <returns>A list with entities which will be deleted together with this entity.</returns>
        Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
            ' This list is always empty, so no related entity is put forward here for deletion
            ' together with an employee.
            Dim toReturn As New List(Of IEntity)()
            Return toReturn
        End Function

        ''' <summary>creates and returns a list of all related entities which are not referenced by this entity but are dependent on it</summary>
        ''' <returns>A list with all entities which are not referenced by this entity.</returns>
        Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
            ' Only the eight single references that are currently set are added. One still Nothing
            ' is skipped, so the list holds zero to eight entities in the order the fields are
            ' tested.
            Dim toReturn As New List(Of IEntity)()
            If Not _accountLeaveAllowance Is Nothing Then
                toReturn.Add(_accountLeaveAllowance)
            End If
            If Not _accountLoan Is Nothing Then
                toReturn.Add(_accountLoan)
            End If
            If Not _accountSalary Is Nothing Then
                toReturn.Add(_accountSalary)
            End If
            If Not _accountSocialSecurity Is Nothing Then
                toReturn.Add(_accountSocialSecurity)
            End If
            If Not _accountIndemnityAllowance Is Nothing Then
                toReturn.Add(_accountIndemnityAllowance)
            End If
            If Not _employeeDepartment Is Nothing Then
                toReturn.Add(_employeeDepartment)
            End If
            If Not _employeeJobTitle Is Nothing Then
                toReturn.Add(_employeeJobTitle)
            End If
            If Not _employeeNationality Is Nothing Then
                toReturn.Add(_employeeNationality)
            End If
            Return toReturn
        End Function

        ''' <summary>Gets a list of all entity collections stored as member variables in this entity. (only 1:n related collections)</summary>
        ''' <returns>A list with entity collections which are related to this entity.</returns>
        Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
            ' All ten collections are added without a Nothing check, so the list always has ten
            ' entries in this order. A collection field still Nothing would go in as a Nothing
            ' entry.
            Dim toReturn As New List(Of IEntityCollection)()
            toReturn.Add(_customerAssetSale)
            toReturn.Add(_customerQuotation)
            toReturn.Add(_customerSale)
            toReturn.Add(_customerServiceSale)
            toReturn.Add(_employeeAddition)
            toReturn.Add(_employeeBenefitsCalculation)
            toReturn.Add(_employeeDeduction)
            toReturn.Add(_employeePaymentVoucher)
            toReturn.Add(_employeeReceiptVoucher)
            toReturn.Add(_employeeSalaryDetail)
            Return toReturn
        End Function


		''' <summary>Retrieves the entity using a column value and refetches the entity into the current object, if the value is not Nothing, otherwise it returns false. It will completely refetch all contents, also the ones already loaded</summary>
		''' <param name="strEmployeeId">PK value for Employee which data should be fetched into this Employee object</param>
		''' <returns>True if Fetch succeeded, false otherwise</returns>
		Public Overloads Function FetchUsingPK(ByVal strEmployeeId As System.String) As Boolean
			' Nothing is passed for prefetch path, context and field list, so no related
			' collection is prefetched by this fetch.
			Return FetchUsingPK(strEmployeeId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Retrieves the entity using a column value and refetches the entity into the current object, if the value is not Nothing, otherwise it returns false. It will completely refetch all contents, also the ones already loaded</summary>
		''' <param name="strEmployeeId">PK value for Employee which data should be fetched into this Employee object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>True if Fetch succeeded, false otherwise</returns>
		Public Overloads Function FetchUsingPK(ByVal strEmployeeId As System.String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(strEmployeeId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Retrieves the entity using a column value and refetches the entity into the current object, if the value is not Nothing, otherwise it returns false. It will completely refetch all contents, also the ones already loaded</summary>
		''' <param name="strEmployeeId">PK value for Employee which data should be fetched into this Employee object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context to use for data processing.</param>
		''' <returns>True if Fetch succeeded, false otherwise</returns>
		Public Overloads Function FetchUsingPK(ByVal strEmployeeId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			' This calls Fetch directly, which gives the same result as calling the four-argument
			' overload with Nothing for excludedIncludedFields.
			Return Fetch(strEmployeeId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Retrieves the entity using a column value and refetches the entity into the current object, if the value is not Nothing, otherwise it returns false. It will completely refetch all contents, also the ones already loaded</summary>
		''' <param name="strEmployeeId">PK value for Employee which data should be fetched into this Employee object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context to use for data processing.</param>
		''' <param name="excludedIncludedFields">The ExcludeIncludeFieldsList instance to skip or to only load</param>
		''' <returns>True if Fetch succeeded, false otherwise</returns>
		Public Overloads Function FetchUsingPK(ByVal strEmployeeId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean 
			Return Fetch(strEmployeeId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function



		''' <summary>Refetches this entity from the persistent storage. Refetch will reload all fields loaded at the time the entity was originally loaded</summary>
		''' <returns>True if succeeded, false otherwise. If the Refetch didn't result in an entity, this method will return false</returns>
		Public Overrides Function Refetch() As Boolean
			' The key is read from StrEmployeeId when this is called. No prefetch path, context or
			' field list is passed, so collections loaded by an earlier prefetch are not reloaded
			' by this call.
			Return Fetch(Me.StrEmployeeId, Nothing, Nothing, Nothing)
		End Function


        ''' <summary>Tests if the original value of the field with the fieldIndex passed in is null.</summary>
        ''' <param name="fieldIndex">Index of the field to test if its current value is null</param>
        ''' <returns>True if the field's original value is null, false otherwise.</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As EmployeeFieldIndex) As Boolean
			' This reads the IsNull flag of the field object. TestCurrentFieldValueForNull below
			' goes through the base-class check for the current value instead.
			Return MyBase.Fields(fieldIndex).IsNull
		End Function
        ''' <summary>Tests if the current value of the field with the fieldIndex passed in is null.</summary>
        ''' <param name="fieldIndex">Index of the field to test if its current value is null</param>
        ''' <returns>True if the field's current value is null, false otherwise.</returns>
        Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As EmployeeFieldIndex) As Boolean
            Return MyBase.CheckIfCurrentFieldValueIsNull(fieldIndex)
        End Function
        ''' <summary>Gets all the relations of this entity through which it is related to other entities. (also transitively)</summary>
        ''' <returns>A list with all relations this entity has, or an empty list in case this entity is unrelated.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' A new EmployeeRelations is built on every call, so a caller that loops over
			' relations can keep the returned list rather than call this again.
			Return (New EmployeeRelations()).GetAllRelations()
		End Function


	#Region "CustomerAssetSale (1:n) related entity functionality"
	public Function GetMultiCustomerAssetSale(ByVal forceFetch As Boolean) As CustomerAssetSaleCollection
		' This passes the collection's own factory, so the assignment in the full overload leaves
		' the factory unchanged.
		Return GetMultiCustomerAssetSale(forceFetch, _customerAssetSale.EntityFactoryToUse, Nothing)
	End Function

	public Function GetMultiCustomerAssetSale(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CustomerAssetSaleCollection
		Return GetMultiCustomerAssetSale(forceFetch, entityFactoryToUse, Nothing)
	End Function

	Public Function GetMultiCustomerAssetSale(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As CustomerAssetSaleCollection
		' The factory stays the collection's current one, and only the filter is supplied.
		Return GetMultiCustomerAssetSale(forceFetch, _customerAssetSale.EntityFactoryToUse, Filter)
	End Function

	''' <summary>Retrieves in a CustomerAssetSaleCollection all related CustomerAssetSale entities, using a relation of type 1:n</summary>
	''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related CustomerAssetSaleCollection and will refetch it.</param>
    ''' <param name="entityFactoryToUse">The IEntityFactory instance to use for the CustomerAssetSaleEntity objects in the collection.</param>
    ''' <param name="filter">Optional filter expression that filters the entities to return. Will be applied to the root of the graph.</param>
    ''' <returns>CustomerAssetSaleCollection with all related entities of type CustomerAssetSale.</returns>
	Public Overridable Function GetMultiCustomerAssetSale(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal filter As IPredicateExpression) As CustomerAssetSaleCollection
		' A fetch happens when the collection was never loaded, when the caller forces it, or when
		' always-fetch is on. While serializing, deserializing or in design mode no query runs,
		' and the collection is returned as it stands, which may be empty.
		If ((Not _alreadyFetchedCustomerAssetSale) Or forceFetch Or _alwaysFetchCustomerAssetSale) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
			' The collection is enlisted in this entity's transaction before querying, so the read
			' runs on that same transaction. A collection that already takes part in a transaction
			' is left where it is.
			If Me.ParticipatesInTransaction AndAlso Not _customerAssetSale.ParticipatesInTransaction Then
				Me.Transaction.Add(_customerAssetSale)
			End If
			' Without forceFetch the collection is not cleared before the fetch, so entities and
			' changes already held in memory are kept. With forceFetch it is cleared first and
			' those in-memory changes are lost.
			_customerAssetSale.SuppressClearInGetMulti=not forceFetch
			If (Not entityFactoryToUse Is Nothing) Then
				' When entityFactoryToUse is Nothing, the collection keeps the factory it already
				' has. A factory set here stays on the collection for later calls that pass none.
				_customerAssetSale.EntityFactoryToUse = entityFactoryToUse
			End If
			' Me goes into the argument slot for this employee, and the other slots stay Nothing
			' so they add no condition. Only rows belonging to this employee are read, narrowed
			' further by filter when one is given. The slot differs between collections: here it
			' is the third of five, while quotations use the second of four. A call copied between
			' regions must follow the target collection's own argument order.
			_customerAssetSale.GetMultiManyToOne(Nothing, Nothing, Me, Nothing, filter)
			' The flag is reset here so that later GetMulti calls made directly on the collection
			' clear it as usual. There is no Try block, so if the fetch above throws, neither this
			' reset nor the flag below runs, and the next call fetches again.
			_customerAssetSale.SuppressClearInGetMulti=false
			' This flag is set even when a filter was applied. A later call without forceFetch,
			' and with always-fetch off, returns that filtered set again instead of querying.
			_alreadyFetchedCustomerAssetSale = True
		End If
		Return _customerAssetSale
	End Function

	''' <summary>Sets the collection parameters for the collection for 'CustomerAssetSale'. These settings will be taken into account
	''' when the property CustomerAssetSale is requested or GetMultiCustomerAssetSale is called.</summary>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval or the amount of items to return on a GetMulti call.</param>
	''' <param name="sortClauses">Specifies the sort clauses to specify the sort order, when this collection is retrieved via GetMulti or the property getter.</param>
	''' <remarks>Multiple calls to this routine will overwrite the previous values.</remarks>
	public Overridable Sub SetCollectionParametersCustomerAssetSale(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
		' These settings are only stored here and nothing is refetched. Once the collection has
		' been fetched, the new sort and limit take effect on the next forceFetch call, or on
		' every call when always-fetch is on.
		_customerAssetSale.SortClauses=sortClauses
		_customerAssetSale.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
	end Sub


#End Region


	#Region "CustomerQuotation (1:n) related entity functionality"
	public Function GetMultiCustomerQuotation(ByVal forceFetch As Boolean) As CustomerQuotationCollection
		Return GetMultiCustomerQuotation(forceFetch, _customerQuotation.EntityFactoryToUse, Nothing)
	End Function

	public Function GetMultiCustomerQuotation(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CustomerQuotationCollection
		Return GetMultiCustomerQuotation(forceFetch, entityFactoryToUse, Nothing)
	End Function

	Public Function GetMultiCustomerQuotation(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As CustomerQuotationCollection
		Return GetMultiCustomerQuotation(forceFetch, _customerQuotation.EntityFactoryToUse, Filter)
	End Function

	''' <summary>Retrieves in a CustomerQuotationCollection all related CustomerQuotation entities, using a relation of type 1:n</summary>
	''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related CustomerQuotationCollection and will refetch it.</param>
    ''' <param name="entityFactoryToUse">The IEntityFactory instance to use for the CustomerQuotationEntity objects in the collection.</param>
    ''' <param name="filter">Optional filter expression that filters the entities to return. Will be applied to the root of the graph.</param>
    ''' <returns>CustomerQuotationCollection with all related entities of type CustomerQuotation.</returns>
	Public Overridable Function GetMultiCustomerQuotation(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal filter As IPredicateExpression) As CustomerQuotationCollection
		' The fetch conditions and transaction enlistment are the same as for CustomerAssetSale,
		' and a filtered result is cached the same way.
		If ((Not _alreadyFetchedCustomerQuotation) Or forceFetch Or _alwaysFetchCustomerQuotation) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
			If Me.ParticipatesInTransaction AndAlso Not _customerQuotation.ParticipatesInTransaction Then
				Me.Transaction.Add(_customerQuotation)
			End If
			' Keeping or clearing existing quotations follows forceFetch, as for
			' CustomerAssetSale.
			_customerQuotation.SuppressClearInGetMulti=not forceFetch
			If (Not entityFactoryToUse Is Nothing) Then
				_customerQuotation.EntityFactoryToUse = entityFactoryToUse
			End If
			' Me sits in the second of four slots here, not in the third-of-five position used for
			' CustomerAssetSale.
			_customerQuotation.GetMultiManyToOne(Nothing, Me, Nothing, filter)
			_customerQuotation.SuppressClearInGetMulti=false
			' Set after a successful fetch only. A throw in the call above leaves this False and
			' the suppress flag still set.
			_alreadyFetchedCustomerQuotation = True
		End If
		Return _customerQuotation
	End Function

	''' <summary>Sets the collection parameters for the collection for 'CustomerQuotation'. These settings will be taken into account
	''' when the property CustomerQuotation is requested or GetMultiCustomerQuotation is called.</summary>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval or the amount of items to return on a GetMulti call.</param>
	''' <param name="sortClauses">Specifies the sort clauses to specify the sort order, when this collection is retrieved via GetMulti or the property getter.</param>
	''' <remarks>Multiple calls to this routine will overwrite the previous values.</remarks>
	public Overridable Sub SetCollectionParametersCustomerQuotation(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
		' These settings are only stored. An already-fetched collection picks them up on the next
		' forced or always-fetch call.
		_customerQuotation.SortClauses=sortClauses
		_customerQuotation.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
	end Sub


#End Region


	#Region "CustomerSale (1:n) related entity functionality"
	public Function GetMultiCustomerSale(ByVal forceFetch As Boolean) As CustomerSaleCollection
		Return GetMultiCustomerSale(forceFetch, _customerSale.EntityFactoryToUse, Nothing)
	End Function

	public Function GetMultiCustomerSale(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CustomerSaleCollection
		Return GetMultiCustomerSale(forceFetch, entityFactoryToUse, Nothing)
	End Function

	Public Function GetMultiCustomerSale(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As CustomerSaleCollection
		Return GetMultiCustomerSale(forceFetch, _customerSale.EntityFactoryToUse, Filter)
	End Function

	''' <summary>Retrieves in a CustomerSaleCollection all related CustomerSale entities, using a relation of type 1:n</summary>
	''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related CustomerSaleCollection and will refetch it.</param>
    ''' <param name="entityFactoryToUse">The IEntityFactory instance to use for the CustomerSaleEntity objects in the collection.</param>
    ''' <param name="filter">Optional filter expression that filters the entities to return. Will be applied to the root of the graph.</param>
    ''' <returns>CustomerSaleCollection with all related entities of type CustomerSale.</returns>
	Public Overridable Function GetMultiCustomerSale(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal filter As IPredicateExpression) As CustomerSaleCollection
		' The fetch conditions are the same as for CustomerAssetSale, including the skip during
		' serialization, deserialization and design mode.
		If ((Not _alreadyFetchedCustomerSale) Or forceFetch Or _alwaysFetchCustomerSale) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
			If Me.ParticipatesInTransaction AndAlso Not _customerSale.ParticipatesInTransaction Then
				Me.Transaction.Add(_customerSale)
			End If
			_customerSale.SuppressClearInGetMulti=not forceFetch
			If (Not entityFactoryToUse Is Nothing) Then
				_customerSale.EntityFactoryToUse = entityFactoryToUse
			End If
			' This uses the same five-argument shape as CustomerAssetSale, with Me in the third
			' slot.
			_customerSale.GetMultiManyToOne(Nothing, Nothing, Me, Nothing, filter)
			_customerSale.SuppressClearInGetMulti=false
			' A filter passed here is cached in the same way, and later non-forced calls return
			' this set unchanged.
			_alreadyFetchedCustomerSale = True
		End If
		Return _customerSale
	End Function

	''' <summary>Sets the collection parameters for the collection for 'CustomerSale'. These settings will be taken into account
	''' when the property CustomerSale is requested or GetMultiCustomerSale is called.</summary>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval or the amount of items to return on a GetMulti call.</param>
	''' <param name="sortClauses">Specifies the sort clauses to specify the sort order, when this collection is retrieved via GetMulti or the property getter.</param>
	''' <remarks>Multiple calls to this routine will overwrite the previous values.</remarks>
	public Overridable Sub SetCollectionParametersCustomerSale(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
		' These settings are only stored. They apply to the next query this collection actually
		' runs.
		_customerSale.SortClauses=sortClauses
		_customerSale.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
	end Sub


#End Region


	#Region "CustomerServiceSale (1:n) related entity functionality"
	public Function GetMultiCustomerServiceSale(ByVal forceFetch As Boolean) As CustomerServiceSaleCollection
		Return GetMultiCustomerServiceSale(forceFetch, _customerServiceSale.EntityFactoryToUse, Nothing)
	End Function

	public Function GetMultiCustomerServiceSale(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As CustomerServiceSaleCollection
		Return GetMultiCustomerServiceSale(forceFetch, entityFactoryToUse, Nothing)
	End Function

	Public Function GetMultiCustomerServiceSale(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As CustomerServiceSaleCollection
		Return GetMultiCustomerServiceSale(forceFetch, _customerServiceSale.EntityFactoryToUse, Filter)
	End Function

	''' <summary>Retrieves in a CustomerServiceSaleCollection all related CustomerServiceSale entities, using a relation of type 1:n</summary>
	''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related CustomerServiceSaleCollection and will refetch it.</param>
    ''' <param name="entityFactoryToUse">The IEntityFactory instance to use for the CustomerServiceSaleEntity objects in the collection.</param>
    ''' <param name="filter">Optional filter expression that filters the entities to return. Will be applied to the root of the graph.</param>
    ''' <returns>CustomerServiceSaleCollection with all related entities of type CustomerServiceSale.</returns>
	Public Overridable Function GetMultiCustomerServiceSale(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal filter As IPredicateExpression) As CustomerServiceSaleCollection
		' The fetch conditions are the same as for CustomerAssetSale.
		If ((Not _alreadyFetchedCustomerServiceSale) Or forceFetch Or _alwaysFetchCustomerServiceSale) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
			If Me.ParticipatesInTransaction AndAlso Not _customerServiceSale.ParticipatesInTransaction Then
				Me.Transaction.Add(_customerServiceSale)
			End If
			_customerServiceSale.SuppressClearInGetMulti=not forceFetch
			If (Not entityFactoryToUse Is Nothing) Then
				_customerServiceSale.EntityFactoryToUse = entityFactoryToUse
			End If
			' Here there are four arguments, with Me in the third slot.
			_customerServiceSale.GetMultiManyToOne(Nothing, Nothing, Me, filter)
			_customerServiceSale.SuppressClearInGetMulti=false
			' Set only when the call above returns normally.
			_alreadyFetchedCustomerServiceSale = True
		End If
		Return _customerServiceSale
	End Function

	''' <summary>Sets the collection parameters for the collection for 'CustomerServiceSale'. These settings will be taken into account
	''' when the property CustomerServiceSale is requested or GetMultiCustomerServiceSale is called.</summary>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval or the amount of items to return on a GetMulti call.</param>
	''' <param name="sortClauses">Specifies the sort clauses to specify the sort order, when this collection is retrieved via GetMulti or the property getter.</param>
	''' <remarks>Multiple calls to this routine will overwrite the previous values.</remarks>
	public Overridable Sub SetCollectionParametersCustomerServiceSale(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
		' These settings are only stored and apply to the next query actually run.
		_customerServiceSale.SortClauses=sortClauses
		_customerServiceSale.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
	end Sub


#End Region


	#Region "EmployeeAddition (1:n) related entity functionality"
	public Function GetMultiEmployeeAddition(ByVal forceFetch As Boolean) As EmployeeAdditionCollection
		Return GetMultiEmployeeAddition(forceFetch, _employeeAddition.EntityFactoryToUse, Nothing)
	End Function

	public Function GetMultiEmployeeAddition(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As EmployeeAdditionCollection
		Return GetMultiEmployeeAddition(forceFetch, entityFactoryToUse, Nothing)
	End Function

	Public Function GetMultiEmployeeAddition(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As EmployeeAdditionCollection
		Return GetMultiEmployeeAddition(forceFetch, _employeeAddition.EntityFactoryToUse, Filter)
	End Function

	''' <summary>Retrieves in a EmployeeAdditionCollection all related EmployeeAddition entities, using a relation of type 1:n</summary>
	''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related EmployeeAdditionCollection and will refetch it.</param>
    ''' <param name="entityFactoryToUse">The IEntityFactory instance to use for the EmployeeAdditionEntity objects in the collection.</param>
    ''' <param name="filter">Optional filter expression that filters the entities to return. Will be applied to the root of the graph.</param>
    ''' <returns>EmployeeAdditionCollection with all related entities of type EmployeeAddition.</returns>
	Public Overridable Function GetMultiEmployeeAddition(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal filter As IPredicateExpression) As EmployeeAdditionCollection
		' The fetch conditions are the same as for CustomerAssetSale.
		If ((Not _alreadyFetchedEmployeeAddition) Or forceFetch Or _alwaysFetchEmployeeAddition) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
			If Me.ParticipatesInTransaction AndAlso Not _employeeAddition.ParticipatesInTransaction Then
				Me.Transaction.Add(_employeeAddition)
			End If
			_employeeAddition.SuppressClearInGetMulti=not forceFetch
			If (Not entityFactoryToUse Is Nothing) Then
				_employeeAddition.EntityFactoryToUse = entityFactoryToUse
			End If
			' Here there are four arguments, with Me in the second slot.
			_employeeAddition.GetMultiManyToOne(Nothing, Me, Nothing, filter)
			_employeeAddition.SuppressClearInGetMulti=false
			' Set only when the call above returns normally, so a failed fetch is retried on the
			' next call.
			_alreadyFetchedEmployeeAddition = True
		End If
		Return _employeeAddition
	End Function

	''' <summary>Sets the collection parameters for the collection for 'EmployeeAddition'. These settings will be taken into account
	''' when the property EmployeeAddition is requested or GetMultiEmployeeAddition is called.</summary>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval or the amount of items to return on a GetMulti call.</param>
	''' <param name="sortClauses">Specifies the sort clauses to specify the sort order, when this collection is retrieved via GetMulti or the property getter.</param>
	''' <remarks>Multiple calls to this routine will overwrite the previous values.</remarks>
	public Overridable Sub SetCollectionParametersEmployeeAddition(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
		' These settings are only stored and apply to the next query actually run.
		_employeeAddition.SortClauses=sortClauses
		_employeeAddition.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
	end Sub


#End Region


	#Region "EmployeeBenefitsCalculation (1:n) related entity functionality"
	public Function GetMultiEmployeeBenefitsCalculation(ByVal forceFetch As Boolean) As EmployeeBenefitsCalculationCollection
		Return GetMultiEmployeeBenefitsCalculation(forceFetch, _employeeBenefitsCalculation.EntityFactoryToUse, Nothing)
	End Function

	public Function GetMultiEmployeeBenefitsCalculation(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As EmployeeBenefitsCalculationCollection
		Return GetMultiEmployeeBenefitsCalculation(forceFetch, entityFactoryToUse, Nothing)
	End Function

	Public Function GetMultiEmployeeBenefitsCalculation(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As EmployeeBenefitsCalculationCollection
		Return GetMultiEmployeeBenefitsCalculation(forceFetch, _employeeBenefitsCalculation.EntityFactoryToUse, Filter)
	End Function

	''' <summary>Retrieves in a EmployeeBenefitsCalculationCollection all related EmployeeBenefitsCalculation entities, using a relation of type 1:n</summary>
	''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related EmployeeBenefitsCalculationCollection and will refetch it.</param>
    ''' <param name="entityFactoryToUse">The IEntityFactory instance to use for the EmployeeBenefitsCalculationEntity objects in the collection.</param>
    ''' <param name="filter">Optional filter expression that filters the entities to return. Will be applied to the root of the graph.</param>
    ''' <returns>EmployeeBenefitsCalculationCollection with all related entities of type EmployeeBenefitsCalculation.</returns>
	Public Overridable Function GetMultiEmployeeBenefitsCalculation(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal filter As IPredicateExpression) As EmployeeBenefitsCalculationCollection
		' The fetch conditions are the same as for CustomerAssetSale.
		If ((Not _alreadyFetchedEmployeeBenefitsCalculation) Or forceFetch Or _alwaysFetchEmployeeBenefitsCalculation) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
			If Me.ParticipatesInTransaction AndAlso Not _employeeBenefitsCalculation.ParticipatesInTransaction Then
				Me.Transaction.Add(_employeeBenefitsCalculation)
			End If
			_employeeBenefitsCalculation.SuppressClearInGetMulti=not forceFetch
			If (Not entityFactoryToUse Is Nothing) Then
				_employeeBenefitsCalculation.EntityFactoryToUse = entityFactoryToUse
			End If
			' Here there are four arguments, with Me in the third slot.
			_employeeBenefitsCalculation.GetMultiManyToOne(Nothing, Nothing, Me, filter)
			_employeeBenefitsCalculation.SuppressClearInGetMulti=false
			' Set only when the call above returns normally, so a failed fetch is retried on the
			' next call.
			_alreadyFetchedEmployeeBenefitsCalculation = True
		End If
		Return _employeeBenefitsCalculation
	End Function

	''' <summary>Sets the collection parameters for the collection for 'EmployeeBenefitsCalculation'. These settings will be taken into account
	''' when the property EmployeeBenefitsCalculation is requested or GetMultiEmployeeBenefitsCalculation is called.</summary>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval or the amount of items to return on a GetMulti call.</param>
	''' <param name="sortClauses">Specifies the sort clauses to specify the sort order, when this collection is retrieved via GetMulti or the property getter.</param>
	''' <remarks>Multiple calls to this routine will overwrite the previous values.</remarks>
	public Overridable Sub SetCollectionParametersEmployeeBenefitsCalculation(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
		' These settings are only stored and apply to the next query actually run.
		_employeeBenefitsCalculation.SortClauses=sortClauses
		_employeeBenefitsCalculation.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
	end Sub


#End Region


	#Region "EmployeeDeduction (1:n) related entity functionality"
	public Function GetMultiEmployeeDeduction(ByVal forceFetch As Boolean) As EmployeeDeductionCollection
		Return GetMultiEmployeeDeduction(forceFetch, _employeeDeduction.EntityFactoryToUse, Nothing)
	End Function

	public Function GetMultiEmployeeDeduction(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As EmployeeDeductionCollection
		Return GetMultiEmployeeDeduction(forceFetch, entityFactoryToUse, Nothing)
	End Function

	Public Function GetMultiEmployeeDeduction(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As EmployeeDeductionCollection
		Return GetMultiEmployeeDeduction(forceFetch, _employeeDeduction.EntityFactoryToUse, Filter)
	End Function

	''' <summary>Retrieves in a EmployeeDeductionCollection all related EmployeeDeduction entities, using a relation of type 1:n</summary>
	''' <param name="forceFetch">if true, it will discard any changes currently in the currently loaded related EmployeeDeductionCollection and will refetch it.</param>
    ''' <param name="entityFactoryToUse">The IEntityFactory instance to use for the EmployeeDeductionEntity objects in the collection.</param>
    ''' <param name="filter">Optional filter expression that filters the entities to return. Will be applied to the root of the graph.</param>
    ''' <returns>EmployeeDeductionCollection with all related entities of type EmployeeDeduction.</returns>
	Public Overridable Function GetMultiEmployeeDeduction(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal filter As IPredicateExpression) As EmployeeDeductionCollection
		' The fetch conditions are the same as for CustomerAssetSale.
		If ((Not _alreadyFetchedEmployeeDeduction) Or forceFetch Or _alwaysFetchEmployeeDeduction) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
			If Me.ParticipatesInTransaction AndAlso Not _employeeDeduction.ParticipatesInTransaction Then
				Me.Transaction.Add(_employeeDeduction)
			End If
			_employeeDeduction.SuppressClearInGetMulti=not forceFetch
			If (Not entityFactoryToUse Is Nothing) Then
				_employeeDeduction.EntityFactoryToUse = entityFactoryToUse
			End If
			' Here there are four arguments, with Me in the second slot.
			_employeeDeduction.GetMultiManyToOne(Nothing, Me, Nothing, filter)
			_employeeDeduction.SuppressClearInGetMulti=false
			' Set only when the call above returns normally, so a failed fetch is retried on the
			' next call.
			_alreadyFetchedEmployeeDeduction = True
		End If
		Return _employeeDeduction
	End Function

	''' <summary>Sets the collection parameters for the collection for 'EmployeeDeduction'. These settings will be taken into account
	''' when the property EmployeeDeduction is requested or GetMultiEmployeeDeduction is called.</summary>
	''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return upon retrieval or the amount of items to return on a GetMulti call.</param>
	''' <param name="sortClauses">Specifies the sort clauses to specify the sort order, when this collection is retrieved via GetMulti or the property getter.</param>
	''' <remarks>Multiple calls to this routine will overwrite the previous values.</remarks>
	public Overridable Sub SetCollectionParametersEmployeeDeduction(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
		' These settings are only stored and apply to the next query actually run.
		_employeeDeduction.SortClauses=sortClauses
		_employeeDeduction.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
	end Sub


#End Region


	End Class
End Namespace
