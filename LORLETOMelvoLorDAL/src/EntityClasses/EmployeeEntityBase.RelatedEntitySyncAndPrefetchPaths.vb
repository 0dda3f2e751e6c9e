Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Xml.Serialization
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace EntityClasses
	Partial Public MustInherit Class EmployeeEntityBase
		Inherits CommonEntityBase

#Region "Sync-logic"

		''' <summary> Removes the sync logic for member _accountSalary</summary>
		''' <param name="signalRelatedEntity">if set to true, it will call the related entities SetRelatedEntity method, otherwise it doesn't.</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncAccountSalary(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' The handler is a new delegate, but .NET delegates compare equal by method and
			' target, so it still matches the one added at setup. "EmployeeSalary" is the name of
			' this link on the account's side. The three account links differ only in relation, FK
			' field index and that name, so mixing them between links would clear or sync the
			' wrong column.
			Me.PerformDesetupSyncRelatedEntity(_accountSalary, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnAccountSalaryPropertyChanged), "AccountSalary", Relations.AccountEntityUsingStrSalaryAccountId, True, signalRelatedEntity, "EmployeeSalary", resetFKFields, New Integer() { CInt(EmployeeFieldIndex.StrSalaryAccountId) } )
			' The field is cleared only after the desetup call has used it. Clearing it first
			' would leave the old account's handler and back-reference in place.
			_accountSalary = Nothing
		End Sub

		''' <summary> setups the sync logic for member _accountSalary </summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncAccountSalary(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			' This is a reference check, not a key comparison. Assigning the instance already held
			' returns here, so the FK field is not reset and the handler stays subscribed. A
			' different instance with the same key still goes through the full relink.
			If _accountSalary Is relatedEntity Then
				return
			End If
			' The old link is removed before the new one is stored, because the desetup call reads
			' _accountSalary to know what to unhook. Passing True, True tells the old account to
			' drop its side of the link and clears StrSalaryAccountId until the setup below sets
			' it again.
			DesetupSyncAccountSalary(True, True)
			' DirectCast throws InvalidCastException for any entity that is not an AccountEntity,
			' before the field changes. Nothing passes through the cast as Nothing.
			_accountSalary = DirectCast(relatedEntity, AccountEntity)
			' The already-fetched flag is handed over so that the setup logic sees whether this
			' link was loaded from the database. The empty array means no extra field names are
			' passed.
			Me.PerformSetupSyncRelatedEntity( _accountSalary, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnAccountSalaryPropertyChanged), "AccountSalary", Relations.AccountEntityUsingStrSalaryAccountId, True, _alreadyFetchedAccountSalary, New String() { })
		End Sub

		''' <summary> Handles property changed events of the related entity of type 'AccountEntity'. These events are subscribed if SetRelatedEntity() is called for this property,
		''' or if a fetch is done which also fetches this entity. </summary>
		''' <param name="sender">The sender of the event</param>
		''' <param name="e">The event parameters.</param>
		Private Sub OnAccountSalaryPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Dim propertyName As String = e.PropertyName
		End Sub


		''' <summary> Removes the sync logic for member _accountSocialSecurity</summary>
		''' <param name="signalRelatedEntity">if set to true, it will call the related entities SetRelatedEntity method, otherwise it doesn't.</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncAccountSocialSecurity(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' "EmployeeSocialSecurity" is the back-reference name on the account side. It must
			' stay paired with StrSocialSecurityAccountId and this relation.
			Me.PerformDesetupSyncRelatedEntity(_accountSocialSecurity, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnAccountSocialSecurityPropertyChanged), "AccountSocialSecurity", Relations.AccountEntityUsingStrSocialSecurityAccountId, True, signalRelatedEntity, "EmployeeSocialSecurity", resetFKFields, New Integer() { CInt(EmployeeFieldIndex.StrSocialSecurityAccountId) } )
			_accountSocialSecurity = Nothing
		End Sub

		''' <summary> setups the sync logic for member _accountSocialSecurity </summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncAccountSocialSecurity(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			If _accountSocialSecurity Is relatedEntity Then
				return
			End If
			' Same order as the salary account: unhook and clear StrSocialSecurityAccountId before
			' storing the new instance.
			DesetupSyncAccountSocialSecurity(True, True)
			_accountSocialSecurity = DirectCast(relatedEntity, AccountEntity)
			Me.PerformSetupSyncRelatedEntity( _accountSocialSecurity, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnAccountSocialSecurityPropertyChanged), "AccountSocialSecurity", Relations.AccountEntityUsingStrSocialSecurityAccountId, True, _alreadyFetchedAccountSocialSecurity, New String() { })
		End Sub

		''' <summary> Handles property changed events of the related entity of type 'AccountEntity'. These events are subscribed if SetRelatedEntity() is called for this property,
		''' or if a fetch is done which also fetches this entity. </summary>
		''' <param name="sender">The sender of the event</param>
		''' <param name="e">The event parameters.</param>
		Private Sub OnAccountSocialSecurityPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Dim propertyName As String = e.PropertyName
		End Sub


		''' <summary> Removes the sync logic for member _accountIndemnityAllowance</summary>
		''' <param name="signalRelatedEntity">if set to true, it will call the related entities SetRelatedEntity method, otherwise it doesn't.</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncAccountIndemnityAllowance(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' "EmployeeIndemnityAllowance" is the back-reference name on the account side. It must
			' stay paired with StrIndemnityAllowanceAccountId and this relation.
			Me.PerformDesetupSyncRelatedEntity(_accountIndemnityAllowance, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnAccountIndemnityAllowancePropertyChanged), "AccountIndemnityAllowance", Relations.AccountEntityUsingStrIndemnityAllowanceAccountId, True, signalRelatedEntity, "EmployeeIndemnityAllowance", resetFKFields, New Integer() { CInt(EmployeeFieldIndex.StrIndemnityAllowanceAccountId) } )
			_accountIndemnityAllowance = Nothing
		End Sub

		''' <summary> setups the sync logic for member _accountIndemnityAllowance </summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncAccountIndemnityAllowance(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			If _accountIndemnityAllowance Is relatedEntity Then
				return
			End If
			' Same order as the salary account: unhook and clear StrIndemnityAllowanceAccountId
			' before storing the new instance.
			DesetupSyncAccountIndemnityAllowance(True, True)
			_accountIndemnityAllowance = DirectCast(relatedEntity, AccountEntity)
			Me.PerformSetupSyncRelatedEntity( _accountIndemnityAllowance, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnAccountIndemnityAllowancePropertyChanged), "AccountIndemnityAllowance", Relations.AccountEntityUsingStrIndemnityAllowanceAccountId, True, _alreadyFetchedAccountIndemnityAllowance, New String() { })
		End Sub

		''' <summary> Handles property changed events of the related entity of type 'AccountEntity'. These events are subscribed if SetRelatedEntity() is called for this property,
		''' or if a fetch is done which also fetches this entity. </summary>
		''' <param name="sender">The sender of the event</param>
		''' <param name="e">The event parameters.</param>
		Private Sub OnAccountIndemnityAllowancePropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Dim propertyName As String = e.PropertyName
		End Sub


		''' <summary> Removes the sync logic for member _employeeDepartment</summary>
		''' <param name="signalRelatedEntity">if set to true, it will call the related entities SetRelatedEntity method, otherwise it doesn't.</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncEmployeeDepartment(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			' Department, job title and nationality all use "Employee" as the back-reference name
			' on the related side. Only the account links use distinct names, because all three
			' point at the same entity type.
			Me.PerformDesetupSyncRelatedEntity(_employeeDepartment, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnEmployeeDepartmentPropertyChanged), "EmployeeDepartment", Relations.EmployeeDepartmentEntityUsingStrEmployeeDepartmentId, True, signalRelatedEntity, "Employee", resetFKFields, New Integer() { CInt(EmployeeFieldIndex.StrEmployeeDepartmentId) } )
			_employeeDepartment = Nothing
		End Sub

		''' <summary> setups the sync logic for member _employeeDepartment </summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncEmployeeDepartment(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			If _employeeDepartment Is relatedEntity Then
				return
			End If
			' Unhook and clear StrEmployeeDepartmentId first, then store the new department.
			DesetupSyncEmployeeDepartment(True, True)
			_employeeDepartment = DirectCast(relatedEntity, EmployeeDepartmentEntity)
			Me.PerformSetupSyncRelatedEntity( _employeeDepartment, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnEmployeeDepartmentPropertyChanged), "EmployeeDepartment", Relations.EmployeeDepartmentEntityUsingStrEmployeeDepartmentId, True, _alreadyFetchedEmployeeDepartment, New String() { })
		End Sub

		''' <summary> Handles property changed events of the related entity of type 'EmployeeDepartmentEntity'. These events are subscribed if SetRelatedEntity() is called for this property,
		''' or if a fetch is done which also fetches this entity. </summary>
		''' <param name="sender">The sender of the event</param>
		''' <param name="e">The event parameters.</param>
		Private Sub OnEmployeeDepartmentPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Dim propertyName As String = e.PropertyName
		End Sub


		''' <summary> Removes the sync logic for member _employeeJobTitle</summary>
		''' <param name="signalRelatedEntity">if set to true, it will call the related entities SetRelatedEntity method, otherwise it doesn't.</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncEmployeeJobTitle(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_employeeJobTitle, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnEmployeeJobTitlePropertyChanged), "EmployeeJobTitle", Relations.EmployeeJobTitleEntityUsingStrEmployeeJobTitleId, True, signalRelatedEntity, "Employee", resetFKFields, New Integer() { CInt(EmployeeFieldIndex.StrEmployeeJobTitleId) } )
			_employeeJobTitle = Nothing
		End Sub

		''' <summary> setups the sync logic for member _employeeJobTitle </summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncEmployeeJobTitle(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			If _employeeJobTitle Is relatedEntity Then
				return
			End If
			' Unhook and clear StrEmployeeJobTitleId first, then store the new job title.
			DesetupSyncEmployeeJobTitle(True, True)
			_employeeJobTitle = DirectCast(relatedEntity, EmployeeJobTitleEntity)
			Me.PerformSetupSyncRelatedEntity( _employeeJobTitle, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnEmployeeJobTitlePropertyChanged), "EmployeeJobTitle", Relations.EmployeeJobTitleEntityUsingStrEmployeeJobTitleId, True, _alreadyFetchedEmployeeJobTitle, New String() { })
		End Sub

		''' <summary> Handles property changed events of the related entity of type 'EmployeeJobTitleEntity'. These events are subscribed if SetRelatedEntity() is called for this property,
		''' or if a fetch is done which also fetches this entity. </summary>
		''' <param name="sender">The sender of the event</param>
		''' <param name="e">The event parameters.</param>
		Private Sub OnEmployeeJobTitlePropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Dim propertyName As String = e.PropertyName
		End Sub


		''' <summary> Removes the sync logic for member _employeeNationality</summary>
		''' <param name="signalRelatedEntity">if set to true, it will call the related entities SetRelatedEntity method, otherwise it doesn't.</param>
		''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity</param>
		Private Sub DesetupSyncEmployeeNationality(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
			Me.PerformDesetupSyncRelatedEntity(_employeeNationality, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnEmployeeNationalityPropertyChanged), "EmployeeNationality", Relations.EmployeeNationalityEntityUsingStrEmployeeNationalityId, True, signalRelatedEntity, "Employee", resetFKFields, New Integer() { CInt(EmployeeFieldIndex.StrEmployeeNationalityId) } )
			_employeeNationality = Nothing
		End Sub

		''' <summary> setups the sync logic for member _employeeNationality </summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		Private Sub SetupSyncEmployeeNationality(ByVal relatedEntity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity)
			If _employeeNationality Is relatedEntity Then
				return
			End If
			' Unhook and clear StrEmployeeNationalityId first, then store the new nationality.
			DesetupSyncEmployeeNationality(True, True)
			_employeeNationality = DirectCast(relatedEntity, EmployeeNationalityEntity)
			Me.PerformSetupSyncRelatedEntity( _employeeNationality, New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnEmployeeNationalityPropertyChanged), "EmployeeNationality", Relations.EmployeeNationalityEntityUsingStrEmployeeNationalityId, True, _alreadyFetchedEmployeeNationality, New String() { })
		End Sub

		''' <summary> Handles property changed events of the related entity of type 'EmployeeNationalityEntity'. These events are subscribed if SetRelatedEntity() is called for this property,
		''' or if a fetch is done which also fetches this entity. </summary>
		''' <param name="sender">The sender of the event</param>
		''' <param name="e">The event parameters.</param>
		Private Sub OnEmployeeNationalityPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
			Dim propertyName As String = e.PropertyName
		End Sub


#End Region


		''' <summary> Retrieves the entity using a provided primary key.</summary>
		''' <param name="strEmployeeId">PK value for Employee which data should be fetched into this Employee object</param>
		''' <param name="prefetchPathToUse">The actual prefetch to execute. This object is changed during execution, as this method will add to it. The PrefetchPathElement objects it can execute are fetched.</param>
		''' <param name="contextToUse">Context to use for fetch. If set, the fetch logic will re-use entities in the context instead of fetching new instances. If not set, a local context is created.</param>
		''' <param name="excludedIncludedFields">Optional IExcludeIncludeFieldsList object. If specified, the set of fields will be used to specify to include or exclude fields, which can lead to optimized queries.</param>
		''' <returns>true if succeeded, false otherwise</returns>
		Private Function Fetch(ByVal strEmployeeId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Dim toReturn As Boolean
			Try
				' OnFetch is inside the Try, so OnFetchComplete runs even when OnFetch itself
				' throws. The two hooks are always paired.
				OnFetch()
				' The DAO comes from the overridable CreateDAOInstance, so a derived class that
				' overrides it changes where this fetch reads from.
				Dim dao As IDao = CreateDAOInstance()
				' The key is written straight into this entity's own field because FetchExisting
				' is handed only Me, not the key. The DAO reads the key to fetch from that field.
				DirectCast(Fields(EmployeeFieldIndex.StrEmployeeId), IEntityFieldCore).ForcedCurrentValueWrite(strEmployeeId)
				dao.FetchExisting(Me, Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' Success is judged only by the resulting field state. A key with no matching row
				' returns False rather than throwing. Exceptions from the DAO propagate, and the
				' caller never sees toReturn.
				toReturn = Fields.State = EntityState.Fetched
			Finally
				' This runs on success, on a missing row and on an exception alike.
				OnFetchComplete()
			End Try
			Return toReturn
		End Function

		''' <summary>Creates a new IDao object for this Entity and returns it</summary>
		''' <returns>ready to use IDao object</returns>
		Protected Overloads Overrides Function CreateDAOInstance() As IDao
			' Fetch obtains its DAO through this override.
			Return DAOFactory.CreateEmployeeDAO()
		End Function

		''' <summary>Creates a new IEntityFactory instance, being a EmployeeEntityFactory instance</summary>
		''' <returns></returns>
		Protected Overloads Overrides Function CreateEntityFactory() As IEntityFactory
			' This factory creates the Employee instances used by this entity type.
			Return New EmployeeEntityFactory()
		End Function


		''' <summary>Gets a new instance of the EmployeeRelations relations class.</summary>
		''' <returns>A fresh instance of the EmployeeRelations relations object.</returns>
		Public Shared ReadOnly Property Relations() As EmployeeRelations
			Get
				' Each read builds a new EmployeeRelations object. The prefetch getters below
				' therefore read Relations afresh each time they run.
				Return New EmployeeRelations()
			End Get
		End Property


		''' <summary>Gets the collection of dynamic properties which are currently set for this entity in the form of a Dictionary,
		''' where the Key value is the name of the property, and the value is the value of the property.
		''' </summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, string)
			Get
				' The shared dictionary itself is returned, not a copy. An entry added or changed
				' by any caller is seen through every Employee entity.
				Return _customProperties
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'CustomerAssetSale'</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerAssetSale() As IPrefetchPathElement
			Get
				' The field name string appears twice: once to look up the relation and once as
				' the name the fetched collection is stored under. Both must stay in step. Only
				' the first relation found for the field is used.
				Return New PrefetchPathElement(New CustomerAssetSaleCollection(), CType(GetRelationsForField("CustomerAssetSale")(0), IEntityRelation), CInt(EntityType.EmployeeEntity), CInt(EntityType.CustomerAssetSaleEntity), 0, Nothing, Nothing, Nothing, "CustomerAssetSale", RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'CustomerQuotation'</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerQuotation() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New CustomerQuotationCollection(), CType(GetRelationsForField("CustomerQuotation")(0), IEntityRelation), CInt(EntityType.EmployeeEntity), CInt(EntityType.CustomerQuotationEntity), 0, Nothing, Nothing, Nothing, "CustomerQuotation", RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'CustomerSale'</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerSale() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New CustomerSaleCollection(), CType(GetRelationsForField("CustomerSale")(0), IEntityRelation), CInt(EntityType.EmployeeEntity), CInt(EntityType.CustomerSaleEntity), 0, Nothing, Nothing, Nothing, "CustomerSale", RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'CustomerServiceSale'</summary>
		Public Shared ReadOnly Property PrefetchPathCustomerServiceSale() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New CustomerServiceSaleCollection(), CType(GetRelationsForField("CustomerServiceSale")(0), IEntityRelation), CInt(EntityType.EmployeeEntity), CInt(EntityType.CustomerServiceSaleEntity), 0, Nothing, Nothing, Nothing, "CustomerServiceSale", RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'EmployeeAddition'</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeAddition() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New EmployeeAdditionCollection(), CType(GetRelationsForField("EmployeeAddition")(0), IEntityRelation), CInt(EntityType.EmployeeEntity), CInt(EntityType.EmployeeAdditionEntity), 0, Nothing, Nothing, Nothing, "EmployeeAddition", RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'EmployeeBenefitsCalculation'</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeBenefitsCalculation() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New EmployeeBenefitsCalculationCollection(), CType(GetRelationsForField("EmployeeBenefitsCalculation")(0), IEntityRelation), CInt(EntityType.EmployeeEntity), CInt(EntityType.EmployeeBenefitsCalculationEntity), 0, Nothing, Nothing, Nothing, "EmployeeBenefitsCalculation", RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'EmployeeDeduction'</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeDeduction() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New EmployeeDeductionCollection(), CType(GetRelationsForField("EmployeeDeduction")(0), IEntityRelation), CInt(EntityType.EmployeeEntity), CInt(EntityType.EmployeeDeductionEntity), 0, Nothing, Nothing, Nothing, "EmployeeDeduction", RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'EmployeePaymentVoucher'</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeePaymentVoucher() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New EmployeePaymentVoucherCollection(), CType(GetRelationsForField("EmployeePaymentVoucher")(0), IEntityRelation), CInt(EntityType.EmployeeEntity), CInt(EntityType.EmployeePaymentVoucherEntity), 0, Nothing, Nothing, Nothing, "EmployeePaymentVoucher", RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'EmployeeReceiptVoucher'</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeReceiptVoucher() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New EmployeeReceiptVoucherCollection(), CType(GetRelationsForField("EmployeeReceiptVoucher")(0), IEntityRelation), CInt(EntityType.EmployeeEntity), CInt(EntityType.EmployeeReceiptVoucherEntity), 0, Nothing, Nothing, Nothing, "EmployeeReceiptVoucher", RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'EmployeeSalaryDetail'</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeSalaryDetail() As IPrefetchPathElement
			Get
				Return New PrefetchPathElement(New EmployeeSalaryDetailCollection(), CType(GetRelationsForField("EmployeeSalaryDetail")(0), IEntityRelation), CInt(EntityType.EmployeeEntity), CInt(EntityType.EmployeeSalaryDetailEntity), 0, Nothing, Nothing, Nothing, "EmployeeSalaryDetail", RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'AccountCheque' via 'EmployeeSalaryDetail'</summary>
		Public Shared ReadOnly Property PrefetchPathAccountChequeCollectionViaEmployeeSalaryDetail() As IPrefetchPathElement
			Get
				' For a many-to-many path, this first relation leads from Employee to the
				' intermediate entity. The remaining hops come from GetRelationsForField, passed
				' further along.
				Dim intermediateRelation As IEntityRelation = Relations.EmployeeSalaryDetailEntityUsingStrEmployeeId
				' The Employee side keeps no alias. The intermediate entity gets
				' "EmployeeSalaryDetail_" so its joins are named apart from the target entity's.
				intermediateRelation.SetAliases(String.Empty, "EmployeeSalaryDetail_")
				Return New PrefetchPathElement(New AccountChequeCollection(), intermediateRelation, CInt(EntityType.EmployeeEntity), CInt(EntityType.AccountChequeEntity), 0, Nothing, Nothing, GetRelationsForField("AccountChequeCollectionViaEmployeeSalaryDetail"), "AccountChequeCollectionViaEmployeeSalaryDetail", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'AccountCheque' via 'EmployeePaymentVoucher'</summary>
		Public Shared ReadOnly Property PrefetchPathAccountChequeCollectionViaEmployeePaymentVoucher() As IPrefetchPathElement
			Get
				' AccountCheque is reached here through payment vouchers instead of salary
				' details. This element has its own intermediate relation and alias, so the two
				' paths can be used in one prefetch.
				Dim intermediateRelation As IEntityRelation = Relations.EmployeePaymentVoucherEntityUsingStrEmployeeId
				' The alias names the payment voucher entity in the join. It is the same alias
				' used by the BankAccount path through payment vouchers.
				intermediateRelation.SetAliases(String.Empty, "EmployeePaymentVoucher_")
				Return New PrefetchPathElement(New AccountChequeCollection(), intermediateRelation, CInt(EntityType.EmployeeEntity), CInt(EntityType.AccountChequeEntity), 0, Nothing, Nothing, GetRelationsForField("AccountChequeCollectionViaEmployeePaymentVoucher"), "AccountChequeCollectionViaEmployeePaymentVoucher", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'Bank' via 'EmployeeReceiptVoucher'</summary>
		Public Shared ReadOnly Property PrefetchPathBankCollectionViaEmployeeReceiptVoucher() As IPrefetchPathElement
			Get
				' The receipt voucher is the intermediate entity for both the Bank and BankAccount
				' paths. Each getter builds and aliases its own relation.
				Dim intermediateRelation As IEntityRelation = Relations.EmployeeReceiptVoucherEntityUsingStrEmployeeId
				intermediateRelation.SetAliases(String.Empty, "EmployeeReceiptVoucher_")
				Return New PrefetchPathElement(New BankCollection(), intermediateRelation, CInt(EntityType.EmployeeEntity), CInt(EntityType.BankEntity), 0, Nothing, Nothing, GetRelationsForField("BankCollectionViaEmployeeReceiptVoucher"), "BankCollectionViaEmployeeReceiptVoucher", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'BankAccount' via 'EmployeeReceiptVoucher'</summary>
		Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaEmployeeReceiptVoucher() As IPrefetchPathElement
			Get
				' The same intermediate relation as the Bank path is set up again here rather than
				' shared, because each getter reads it through Relations afresh.
				Dim intermediateRelation As IEntityRelation = Relations.EmployeeReceiptVoucherEntityUsingStrEmployeeId
				intermediateRelation.SetAliases(String.Empty, "EmployeeReceiptVoucher_")
				Return New PrefetchPathElement(New BankAccountCollection(), intermediateRelation, CInt(EntityType.EmployeeEntity), CInt(EntityType.BankAccountEntity), 0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaEmployeeReceiptVoucher"), "BankAccountCollectionViaEmployeeReceiptVoucher", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'BankAccount' via 'EmployeePaymentVoucher'</summary>
		Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaEmployeePaymentVoucher() As IPrefetchPathElement
			Get
				' BankAccount can be reached through three intermediates: receipt vouchers,
				' payment vouchers and salary details. The relation chosen here decides which set
				' of bank accounts is loaded.
				Dim intermediateRelation As IEntityRelation = Relations.EmployeePaymentVoucherEntityUsingStrEmployeeId
				intermediateRelation.SetAliases(String.Empty, "EmployeePaymentVoucher_")
				Return New PrefetchPathElement(New BankAccountCollection(), intermediateRelation, CInt(EntityType.EmployeeEntity), CInt(EntityType.BankAccountEntity), 0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaEmployeePaymentVoucher"), "BankAccountCollectionViaEmployeePaymentVoucher", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'BankAccount' via 'EmployeeSalaryDetail'</summary>
		Public Shared ReadOnly Property PrefetchPathBankAccountCollectionViaEmployeeSalaryDetail() As IPrefetchPathElement
			Get
				' This path goes through salary details, so only bank accounts referenced by this
				' employee's salary detail rows are loaded.
				Dim intermediateRelation As IEntityRelation = Relations.EmployeeSalaryDetailEntityUsingStrEmployeeId
				intermediateRelation.SetAliases(String.Empty, "EmployeeSalaryDetail_")
				Return New PrefetchPathElement(New BankAccountCollection(), intermediateRelation, CInt(EntityType.EmployeeEntity), CInt(EntityType.BankAccountEntity), 0, Nothing, Nothing, GetRelationsForField("BankAccountCollectionViaEmployeeSalaryDetail"), "BankAccountCollectionViaEmployeeSalaryDetail", RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Creates a new PrefetchPathElement object which contains all the information to prefetch the related entities of type 'BenefitType' via 'EmployeeBenefitsCalculation'</summary>
		Public Shared ReadOnly Property PrefetchPathBenefitTypeCollectionViaEmployeeBenefitsCalculation() As IPrefetchPathElement
			Get
				' Benefit types are reached only through benefits calculation rows. An employee
				' with no calculations loads an empty collection.
				Dim intermediateRelation As IEntityRelation = Relations.EmployeeBenefitsCalculationEntityUsingStrEmployeeId
				intermediateRelation.SetAliases(String.Empty, "EmployeeBenefitsCalculation_")
				Return New PrefetchPathElement(New BenefitTypeCollection(), intermediateRelation, CInt(EntityType.EmployeeEntity), CInt(EntityType.BenefitTypeEntity), 0, Nothing, Nothing, GetRelationsForField("BenefitTypeCollectionViaEmployeeBenefitsCalculation"), "BenefitTypeCollectionViaEmployeeBenefitsCalculation", RelationType.ManyToMany)
			End Get
		End Property

#Region "Included code"

#End Region

	End Class
End Namespace
