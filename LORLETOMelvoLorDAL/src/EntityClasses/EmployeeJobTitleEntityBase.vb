Imports System
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Collections.Generic
Imports System.Data
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace EntityClasses
	''' <summary>
	''' Entity base class which represents the base class of the actual entity.
	''' This class is not MarshalByRefObject derived for performance reasons and therefore transfer of data of a single entity (not contained in a collection) should be done by
	''' serializing the entity to a stream and deserializing it at the remote end again.</summary>
	<Serializable()> _
	Public MustInherit Class EmployeeJobTitleEntityBase
		Inherits CommonEntityBase

		''' <summary>
		''' Employees whose job title key points at this row form the 1:n side. Every collection
		''' below reaches accounts, departments or nationalities through those same employees.
		''' </summary>
		Private WithEvents _employee As EmployeeCollection
		''' <summary>
		''' AlwaysFetch makes every read of the property query again. AlreadyFetched stops a repeat
		''' query and is cleared only through the AlreadyFetched property.
		''' </summary>
		Private _alwaysFetchEmployee, _alreadyFetchedEmployee As Boolean
		''' <summary>
		''' The five Account collections differ only in the Employee account key that joins them:
		''' ____ social security, __ loan, ___ salary, _ leave allowance, and the unsuffixed one
		''' indemnity allowance (see GetRelationsForField).
		''' </summary>
		Private WithEvents _accountCollectionViaEmployee____ As AccountCollection
		Private _alwaysFetchAccountCollectionViaEmployee____, _alreadyFetchedAccountCollectionViaEmployee____ As Boolean
		Private WithEvents _accountCollectionViaEmployee__ As AccountCollection
		Private _alwaysFetchAccountCollectionViaEmployee__, _alreadyFetchedAccountCollectionViaEmployee__ As Boolean
		Private WithEvents _accountCollectionViaEmployee___ As AccountCollection
		Private _alwaysFetchAccountCollectionViaEmployee___, _alreadyFetchedAccountCollectionViaEmployee___ As Boolean
		Private WithEvents _accountCollectionViaEmployee_ As AccountCollection
		Private _alwaysFetchAccountCollectionViaEmployee_, _alreadyFetchedAccountCollectionViaEmployee_ As Boolean
		Private WithEvents _accountCollectionViaEmployee As AccountCollection
		Private _alwaysFetchAccountCollectionViaEmployee, _alreadyFetchedAccountCollectionViaEmployee As Boolean
		Private WithEvents _employeeDepartmentCollectionViaEmployee As EmployeeDepartmentCollection
		Private _alwaysFetchEmployeeDepartmentCollectionViaEmployee, _alreadyFetchedEmployeeDepartmentCollectionViaEmployee As Boolean
		Private WithEvents _employeeNationalityCollectionViaEmployee As EmployeeNationalityCollection
		Private _alwaysFetchEmployeeNationalityCollectionViaEmployee, _alreadyFetchedEmployeeNationalityCollectionViaEmployee As Boolean

		''' <summary>
		''' Shared by every instance. The shared constructor fills it once, so changes made through
		''' one entity are seen by all.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

		''' <summary>Initializes a new instance of the <see cref="EmployeeJobTitleEntityBase"/> class.</summary>
		Shared Sub New()
			' Runs once per application domain, before the first instance is built or a shared
			' member is read. CustomProperties and FieldsCustomProperties are therefore never
			' Nothing when callers reach them.
			SetupCustomPropertyHashtables()
		End Sub

		''' <summary>Initializes a new instance of the <see cref="EmployeeJobTitleEntityBase"/> class.</summary>
		Public Sub New()
			' Builds a new, unsaved entity without any database access. IsNew is True, so a save
			' inserts.
			Me.InitClassEmpty(Nothing)
		End Sub

		''' <summary>Initializes a new instance of the <see cref="EmployeeJobTitleEntityBase"/> class.</summary>
		''' <param name="strEmployeeJobTitleId">PK value for EmployeeJobTitle which data should be fetched into this EmployeeJobTitle object</param>
		Public Sub New(ByVal strEmployeeJobTitleId As System.String)
			' Fetches at construction. When no row matches the key, IsNew ends up True instead of
			' an error being raised.
			Me.InitClassFetch(strEmployeeJobTitleId, Nothing, Nothing)
		End Sub

		''' <summary>Initializes a new instance of the <see cref="EmployeeJobTitleEntityBase"/> class.</summary>
		''' <param name="strEmployeeJobTitleId">PK value for EmployeeJobTitle which data should be fetched into this EmployeeJobTitle object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		Public Sub New(ByVal strEmployeeJobTitleId As System.String, ByVal prefetchPathToUse As IPrefetchPath)
			' The prefetch path fills related collections in the same fetch.
			Me.InitClassFetch(strEmployeeJobTitleId, Nothing, prefetchPathToUse)
		End Sub

		''' <summary>Initializes a new instance of the <see cref="EmployeeJobTitleEntityBase"/> class.</summary>
		''' <param name="strEmployeeJobTitleId">PK value for EmployeeJobTitle which data should be fetched into this EmployeeJobTitle object</param>
		''' <param name="validator">The custom validator object for this EmployeeJobTitleEntity</param>
		Public Sub New(ByVal strEmployeeJobTitleId As System.String, ByVal validator As IValidator)
			' Same fetch as above, but the validator is set before the fetch runs.
			Me.InitClassFetch(strEmployeeJobTitleId, validator, Nothing)

		End Sub


		''' <summary>Initializes a new instance of the <see cref="EmployeeJobTitleEntityBase"/> class</summary>
		''' <param name="info">The serialization info.</param>
		''' <param name="context">The context.</param>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' Base state is restored first. The names read below must match the ones written in
			' GetObjectData exactly, or SerializationInfo throws SerializationException.
			MyBase.New(info, context)
			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END
			Me._employee = CType(info.GetValue("_employee", GetType(EmployeeCollection)), EmployeeCollection)
			Me._alwaysFetchEmployee = info.GetBoolean("_alwaysFetchEmployee")
			Me._alreadyFetchedEmployee = info.GetBoolean("_alreadyFetchedEmployee")
			Me._accountCollectionViaEmployee____ = CType(info.GetValue("_accountCollectionViaEmployee____", GetType(AccountCollection)), AccountCollection)
			Me._alwaysFetchAccountCollectionViaEmployee____ = info.GetBoolean("_alwaysFetchAccountCollectionViaEmployee____")
			Me._alreadyFetchedAccountCollectionViaEmployee____ = info.GetBoolean("_alreadyFetchedAccountCollectionViaEmployee____")
			Me._accountCollectionViaEmployee__ = CType(info.GetValue("_accountCollectionViaEmployee__", GetType(AccountCollection)), AccountCollection)
			Me._alwaysFetchAccountCollectionViaEmployee__ = info.GetBoolean("_alwaysFetchAccountCollectionViaEmployee__")
			Me._alreadyFetchedAccountCollectionViaEmployee__ = info.GetBoolean("_alreadyFetchedAccountCollectionViaEmployee__")
			Me._accountCollectionViaEmployee___ = CType(info.GetValue("_accountCollectionViaEmployee___", GetType(AccountCollection)), AccountCollection)
			Me._alwaysFetchAccountCollectionViaEmployee___ = info.GetBoolean("_alwaysFetchAccountCollectionViaEmployee___")
			Me._alreadyFetchedAccountCollectionViaEmployee___ = info.GetBoolean("_alreadyFetchedAccountCollectionViaEmployee___")
			Me._accountCollectionViaEmployee_ = CType(info.GetValue("_accountCollectionViaEmployee_", GetType(AccountCollection)), AccountCollection)
			Me._alwaysFetchAccountCollectionViaEmployee_ = info.GetBoolean("_alwaysFetchAccountCollectionViaEmployee_")
			Me._alreadyFetchedAccountCollectionViaEmployee_ = info.GetBoolean("_alreadyFetchedAccountCollectionViaEmployee_")
			Me._accountCollectionViaEmployee = CType(info.GetValue("_accountCollectionViaEmployee", GetType(AccountCollection)), AccountCollection)
			Me._alwaysFetchAccountCollectionViaEmployee = info.GetBoolean("_alwaysFetchAccountCollectionViaEmployee")
			Me._alreadyFetchedAccountCollectionViaEmployee = info.GetBoolean("_alreadyFetchedAccountCollectionViaEmployee")
			Me._employeeDepartmentCollectionViaEmployee = CType(info.GetValue("_employeeDepartmentCollectionViaEmployee", GetType(EmployeeDepartmentCollection)), EmployeeDepartmentCollection)
			Me._alwaysFetchEmployeeDepartmentCollectionViaEmployee = info.GetBoolean("_alwaysFetchEmployeeDepartmentCollectionViaEmployee")
			Me._alreadyFetchedEmployeeDepartmentCollectionViaEmployee = info.GetBoolean("_alreadyFetchedEmployeeDepartmentCollectionViaEmployee")
			Me._employeeNationalityCollectionViaEmployee = CType(info.GetValue("_employeeNationalityCollectionViaEmployee", GetType(EmployeeNationalityCollection)), EmployeeNationalityCollection)
			Me._alwaysFetchEmployeeNationalityCollectionViaEmployee = info.GetBoolean("_alwaysFetchEmployeeNationalityCollectionViaEmployee")
			Me._alreadyFetchedEmployeeNationalityCollectionViaEmployee = info.GetBoolean("_alreadyFetchedEmployeeNationalityCollectionViaEmployee")
			' Runs only after every member above is restored, so the fixup sees the final
			' collections and flags.
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor_AdditionalActions_AfterFixup
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub

		''' <summary>Performs the desync setup when a FK field of this Entity gets a new value.</summary>
		''' <param name="fieldIndex">the Field index of the field which is changed and triggers this resync</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			Dim fieldsToPass As EmployeeJobTitleFieldIndex = CType(fieldIndex, EmployeeJobTitleFieldIndex)

			' Only the base handling runs. This entity declares no m:1 relation whose reference
			' would need resetting when a field changes.
			MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
		End Sub

		''' <summary>Create and return a new IInheritanceInfoProvider object containing all inheritance information for this and super entities</summary>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
		End Function

		''' <summary>Post read XML processing method, sets the related fields and sub-typed field.</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' The flags are derived from content. A collection read back from XML with 0 items
			' counts as not fetched, so the next property read queries the database. One or more
			' items counts as loaded.
			Me._alreadyFetchedEmployee = (Me._employee.Count > 0)
			Me._alreadyFetchedAccountCollectionViaEmployee____ = (Me._accountCollectionViaEmployee____.Count > 0)
			Me._alreadyFetchedAccountCollectionViaEmployee__ = (Me._accountCollectionViaEmployee__.Count > 0)
			Me._alreadyFetchedAccountCollectionViaEmployee___ = (Me._accountCollectionViaEmployee___.Count > 0)
			Me._alreadyFetchedAccountCollectionViaEmployee_ = (Me._accountCollectionViaEmployee_.Count > 0)
			Me._alreadyFetchedAccountCollectionViaEmployee = (Me._accountCollectionViaEmployee.Count > 0)
			Me._alreadyFetchedEmployeeDepartmentCollectionViaEmployee = (Me._employeeDepartmentCollectionViaEmployee.Count > 0)
			Me._alreadyFetchedEmployeeNationalityCollectionViaEmployee = (Me._employeeNationalityCollectionViaEmployee.Count > 0)
		End Sub

		''' <summary>Gets the relations object for a field.</summary>
		''' <param name="fieldName">The fieldname.</param>
		''' <returns>The related RelationCollection object.</returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
			' Instance entry point for callers that hold only an IEntity. It returns the same
			' relation chains as the shared method.
			Return EmployeeJobTitleEntityBase.GetRelationsForField(fieldName)
		End Function

		''' <summary>Gets the relations object for a field.</summary>
		''' <param name="fieldName">The fieldname.</param>
		''' <returns>The related RelationCollection object.</returns>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
			' An unknown field name returns an empty collection rather than throwing.
			Dim toReturn As RelationCollection = New RelationCollection()
			Select Case fieldName
				Case "Employee"
					' Single hop: Employee rows joined on their StrEmployeeJobTitleId.
					toReturn.Add(EmployeeJobTitleEntityBase.Relations.EmployeeEntityUsingStrEmployeeJobTitleId)

				Case "AccountCollectionViaEmployee____"
					' Two hops. The job title side is aliased "EmployeeJobTitleEntity__" and
					' Employee is aliased "Employee_". The filter built in the GetMulti methods
					' names the same "EmployeeJobTitleEntity__" alias, so both must change
					' together. The second hop joins Employee to Account on the social security
					' account key.
					toReturn.Add(EmployeeJobTitleEntityBase.Relations.EmployeeEntityUsingStrEmployeeJobTitleId, "EmployeeJobTitleEntity__", "Employee_", JoinHint.None)
					toReturn.Add(EmployeeEntityBase.Relations.AccountEntityUsingStrSocialSecurityAccountId, "Employee_", String.Empty, JoinHint.None)

				Case "AccountCollectionViaEmployee__"
					' Same first hop. The second hop uses the loan account key.
					toReturn.Add(EmployeeJobTitleEntityBase.Relations.EmployeeEntityUsingStrEmployeeJobTitleId, "EmployeeJobTitleEntity__", "Employee_", JoinHint.None)
					toReturn.Add(EmployeeEntityBase.Relations.AccountEntityUsingStrLoanAccountId, "Employee_", String.Empty, JoinHint.None)

				Case "AccountCollectionViaEmployee___"
					' Same first hop. The second hop uses the salary account key.
					toReturn.Add(EmployeeJobTitleEntityBase.Relations.EmployeeEntityUsingStrEmployeeJobTitleId, "EmployeeJobTitleEntity__", "Employee_", JoinHint.None)
					toReturn.Add(EmployeeEntityBase.Relations.AccountEntityUsingStrSalaryAccountId, "Employee_", String.Empty, JoinHint.None)

				Case "AccountCollectionViaEmployee_"
					' Same first hop. The second hop uses the leave allowance account key.
					toReturn.Add(EmployeeJobTitleEntityBase.Relations.EmployeeEntityUsingStrEmployeeJobTitleId, "EmployeeJobTitleEntity__", "Employee_", JoinHint.None)
					toReturn.Add(EmployeeEntityBase.Relations.AccountEntityUsingStrLeaveAllowanceAccountId, "Employee_", String.Empty, JoinHint.None)

				Case "AccountCollectionViaEmployee"
					' Same first hop. The second hop uses the indemnity allowance account key.
					toReturn.Add(EmployeeJobTitleEntityBase.Relations.EmployeeEntityUsingStrEmployeeJobTitleId, "EmployeeJobTitleEntity__", "Employee_", JoinHint.None)
					toReturn.Add(EmployeeEntityBase.Relations.AccountEntityUsingStrIndemnityAllowanceAccountId, "Employee_", String.Empty, JoinHint.None)

				Case "EmployeeDepartmentCollectionViaEmployee"
					' Same first hop. The second hop joins Employee to EmployeeDepartment on the
					' department key.
					toReturn.Add(EmployeeJobTitleEntityBase.Relations.EmployeeEntityUsingStrEmployeeJobTitleId, "EmployeeJobTitleEntity__", "Employee_", JoinHint.None)
					toReturn.Add(EmployeeEntityBase.Relations.EmployeeDepartmentEntityUsingStrEmployeeDepartmentId, "Employee_", String.Empty, JoinHint.None)

				Case "EmployeeNationalityCollectionViaEmployee"
					' Same first hop. The second hop joins Employee to EmployeeNationality on the
					' nationality key.
					toReturn.Add(EmployeeJobTitleEntityBase.Relations.EmployeeEntityUsingStrEmployeeJobTitleId, "EmployeeJobTitleEntity__", "Employee_", JoinHint.None)
					toReturn.Add(EmployeeEntityBase.Relations.EmployeeNationalityEntityUsingStrEmployeeNationalityId, "Employee_", String.Empty, JoinHint.None)
			End Select
			' A new collection is built for every call, so a caller may add relations to it
			' without affecting others.
			Return toReturn
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		''' <param name="info">The serialization info.</param>
		''' <param name="context">The context.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' First the collections
			Dim collectionToSerialize As IEntityCollection = Nothing
			Dim singleToSerialize As IEntity = Nothing
			' Reset before each block. A marked-for-deletion entity then writes Nothing for every
			' collection, never a leftover reference from the previous block.
			collectionToSerialize = Nothing
			' Only store the collection if it's not marked for deletion
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._employee
			End If
			' Every name is written even when the value is Nothing, because the deserialization
			' constructor reads each one unconditionally.
			info.AddValue("_employee", collectionToSerialize)
			info.AddValue("_alwaysFetchEmployee", Me._alwaysFetchEmployee)
			info.AddValue("_alreadyFetchedEmployee", Me._alreadyFetchedEmployee)

			collectionToSerialize = Nothing
			' Only store the collection if it's not marked for deletion
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._accountCollectionViaEmployee____
			End If
			info.AddValue("_accountCollectionViaEmployee____", collectionToSerialize)
			info.AddValue("_alwaysFetchAccountCollectionViaEmployee____", Me._alwaysFetchAccountCollectionViaEmployee____)
			info.AddValue("_alreadyFetchedAccountCollectionViaEmployee____", Me._alreadyFetchedAccountCollectionViaEmployee____)

			collectionToSerialize = Nothing
			' Only store the collection if it's not marked for deletion
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._accountCollectionViaEmployee__
			End If
			info.AddValue("_accountCollectionViaEmployee__", collectionToSerialize)
			info.AddValue("_alwaysFetchAccountCollectionViaEmployee__", Me._alwaysFetchAccountCollectionViaEmployee__)
			info.AddValue("_alreadyFetchedAccountCollectionViaEmployee__", Me._alreadyFetchedAccountCollectionViaEmployee__)

			collectionToSerialize = Nothing
			' Only store the collection if it's not marked for deletion
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._accountCollectionViaEmployee___
			End If
			info.AddValue("_accountCollectionViaEmployee___", collectionToSerialize)
			info.AddValue("_alwaysFetchAccountCollectionViaEmployee___", Me._alwaysFetchAccountCollectionViaEmployee___)
			info.AddValue("_alreadyFetchedAccountCollectionViaEmployee___", Me._alreadyFetchedAccountCollectionViaEmployee___)

			collectionToSerialize = Nothing
			' Only store the collection if it's not marked for deletion
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._accountCollectionViaEmployee_
			End If
			info.AddValue("_accountCollectionViaEmployee_", collectionToSerialize)
			info.AddValue("_alwaysFetchAccountCollectionViaEmployee_", Me._alwaysFetchAccountCollectionViaEmployee_)
			info.AddValue("_alreadyFetchedAccountCollectionViaEmployee_", Me._alreadyFetchedAccountCollectionViaEmployee_)

			collectionToSerialize = Nothing
			' Only store the collection if it's not marked for deletion
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._accountCollectionViaEmployee
			End If
			info.AddValue("_accountCollectionViaEmployee", collectionToSerialize)
			info.AddValue("_alwaysFetchAccountCollectionViaEmployee", Me._alwaysFetchAccountCollectionViaEmployee)
			info.AddValue("_alreadyFetchedAccountCollectionViaEmployee", Me._alreadyFetchedAccountCollectionViaEmployee)

			collectionToSerialize = Nothing
			' Only store the collection if it's not marked for deletion
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._employeeDepartmentCollectionViaEmployee
			End If
			info.AddValue("_employeeDepartmentCollectionViaEmployee", collectionToSerialize)
			info.AddValue("_alwaysFetchEmployeeDepartmentCollectionViaEmployee", Me._alwaysFetchEmployeeDepartmentCollectionViaEmployee)
			info.AddValue("_alreadyFetchedEmployeeDepartmentCollectionViaEmployee", Me._alreadyFetchedEmployeeDepartmentCollectionViaEmployee)

			collectionToSerialize = Nothing
			' Only store the collection if it's not marked for deletion
			If Not Me.MarkedForDeletion Then
				collectionToSerialize = Me._employeeNationalityCollectionViaEmployee
			End If
			info.AddValue("_employeeNationalityCollectionViaEmployee", collectionToSerialize)
			info.AddValue("_alwaysFetchEmployeeNationalityCollectionViaEmployee", Me._alwaysFetchEmployeeNationalityCollectionViaEmployee)
			info.AddValue("_alreadyFetchedEmployeeNationalityCollectionViaEmployee", Me._alreadyFetchedEmployeeNationalityCollectionViaEmployee)

			' Base data is added last. SerializationInfo is keyed by name, so the order of the
			' AddValue calls does not have to match the reading order.
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary> Sets the internal parameter for the related entity or entity collection mapped on the passed in fieldname</summary>
		''' <param name="propertyName">One of the MemberNames members which is mapped onto a related entity or entity collection.</param>
		''' <param name="entity">IEntity instance to set as the related entity of propertyName, or Nothing to set the related entity to null.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			' Names must match MemberNames and the keys in GetRelatedData. An unknown name is
			' ignored silently.
			Select Case propertyName
				Case "Employee"
					' The flag is set before the property is read below. Reading Me.Employee
					' therefore does not start a lazy database load, unless AlwaysFetchEmployee is
					' True. A Nothing entity still marks the collection as loaded.
					Me._alreadyFetchedEmployee = True
					If Not entity Is Nothing Then
						Me.Employee.Add(CType(entity, EmployeeEntity))
					End If
				Case "AccountCollectionViaEmployee____"
					' The flag is set first, as above, so adding through the property does not
					' trigger a lazy load.
					Me._alreadyFetchedAccountCollectionViaEmployee____ = True
					If Not entity Is Nothing Then
						Me.AccountCollectionViaEmployee____.Add(CType(entity, AccountEntity))
					End If
				Case "AccountCollectionViaEmployee__"
					' The flag is set first so the property read below does not load lazily. A
					' Nothing entity only marks the collection as loaded.
					Me._alreadyFetchedAccountCollectionViaEmployee__ = True
					If Not entity Is Nothing Then
						Me.AccountCollectionViaEmployee__.Add(CType(entity, AccountEntity))
					End If
				Case "AccountCollectionViaEmployee___"
					' The flag is set first so the property read below does not load lazily. A
					' Nothing entity only marks the collection as loaded.
					Me._alreadyFetchedAccountCollectionViaEmployee___ = True
					If Not entity Is Nothing Then
						Me.AccountCollectionViaEmployee___.Add(CType(entity, AccountEntity))
					End If
				Case "AccountCollectionViaEmployee_"
					' The flag is set first so the property read below does not load lazily. A
					' Nothing entity only marks the collection as loaded.
					Me._alreadyFetchedAccountCollectionViaEmployee_ = True
					If Not entity Is Nothing Then
						Me.AccountCollectionViaEmployee_.Add(CType(entity, AccountEntity))
					End If
				Case "AccountCollectionViaEmployee"
					' The flag is set first so the property read below does not load lazily. A
					' Nothing entity only marks the collection as loaded.
					Me._alreadyFetchedAccountCollectionViaEmployee = True
					If Not entity Is Nothing Then
						Me.AccountCollectionViaEmployee.Add(CType(entity, AccountEntity))
					End If
				Case "EmployeeDepartmentCollectionViaEmployee"
					' The flag is set first so the property read below does not load lazily. A
					' Nothing entity only marks the collection as loaded.
					Me._alreadyFetchedEmployeeDepartmentCollectionViaEmployee = True
					If Not entity Is Nothing Then
						Me.EmployeeDepartmentCollectionViaEmployee.Add(CType(entity, EmployeeDepartmentEntity))
					End If
				Case "EmployeeNationalityCollectionViaEmployee"
					' The flag is set first so the property read below does not load lazily. A
					' Nothing entity only marks the collection as loaded.
					Me._alreadyFetchedEmployeeNationalityCollectionViaEmployee = True
					If Not entity Is Nothing Then
						Me.EmployeeNationalityCollectionViaEmployee.Add(CType(entity, EmployeeNationalityEntity))
					End If
			End Select
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="relatedEntity">Entity to set as a related entity</param>
		''' <param name="fieldName">Name of the field mapped onto the property into which the related entity is to be set.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			' Only the 1:n Employee collection accepts an entity here; every other name is
			' ignored. The entity is added straight to the field, so no lazy load runs and the
			' fetched flag is left unchanged.
			Select Case fieldName
				Case "Employee"
					Me._employee.Add(CType(relatedEntity, EmployeeEntity))
			End Select
		End Sub
		''' <summary>Unsets the related entity collection or property which matches with the fieldname specified.</summary>
		''' <param name="relatedEntity">Entity to unset as a related entity</param>
		''' <param name="fieldName">Name of the field mapped onto the property which contains the related entity.</param>
		''' <param name="signalRelatedEntityManyToOne">If set to true, it will call the related entity's UnsetRelatedEntity for the inverse relation. Only used for 1:1 relations.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			Select Case fieldName
				Case "Employee"
					' Only Employee can be unset. The base removes the entity from _employee.
					MyBase.PerformRelatedEntityRemoval(Me._employee, relatedEntity, signalRelatedEntityManyToOne)
			End Select
		End Sub

		''' <summary>Gets a list of all entities depending on this entity, as a non-lazy loaded collection of IEntity objects.</summary>
		''' <returns>Generic collection of DependingRelatedEntities</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary>Gets a list of all entities which depend on this entity as their parent.</summary>
		''' <returns>Generic collection of DependentRelatedEntities</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			Dim toReturn As List(Of IEntity) = New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary>Gets a list of all IEntityCollection objects which are available in this IEntity, as a non-lazy loaded collection of IEntityCollection objects.</summary>
		''' <returns>Generic collection of MemberEntityCollections</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			Dim toReturn As List(Of IEntityCollection) = New List(Of IEntityCollection)()
			' Only the 1:n Employee collection is reported. The Via collections are never returned
			' as member collections.
			toReturn.Add(Me._employee)
			Return toReturn
		End Function

		''' <summary>Fetches the content of this entity from the persistent storage</summary>
		''' <param name="strEmployeeJobTitleId">PK value for EmployeeJobTitle which data should be fetched into this EmployeeJobTitle object</param>
		''' <returns>True if the fetch succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strEmployeeJobTitleId As System.String) As Boolean
			' Passes Nothing for prefetch path, context and field list, so this fetches only this
			' row's own fields.
			Return FetchUsingPK(strEmployeeJobTitleId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Fetches the content of this entity from the persistent storage</summary>
		''' <param name="strEmployeeJobTitleId">PK value for EmployeeJobTitle which data should be fetched into this EmployeeJobTitle object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <returns>True if the fetch succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strEmployeeJobTitleId As System.String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(strEmployeeJobTitleId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Fetches the content of this entity from the persistent storage</summary>
		''' <param name="strEmployeeJobTitleId">PK value for EmployeeJobTitle which data should be fetched into this EmployeeJobTitle object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context instance to use for this fetch</param>
		''' <returns>True if the fetch succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strEmployeeJobTitleId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			Return Fetch(strEmployeeJobTitleId, prefetchPathToUse, contextToUse, Nothing)
		End Function

		''' <summary>Fetches the content of this entity from the persistent storage</summary>
		''' <param name="strEmployeeJobTitleId">PK value for EmployeeJobTitle which data should be fetched into this EmployeeJobTitle object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
		''' <param name="contextToUse">The context instance to use for this fetch</param>
		''' <param name="excludedIncludedFields">The ExcludeIncludeFieldsList instance which specifies which fields to include or to exclude from the fetch</param>
		''' <returns>True if the fetch succeeded, false otherwise</returns>
		Public Function FetchUsingPK(ByVal strEmployeeJobTitleId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As Global.SD.LLBLGen.Pro.ORMSupportClasses.ExcludeIncludeFieldsList) As Boolean
			' Every FetchUsingPK overload ends here. It returns False, not an exception, when no
			' row has the key.
			Return Fetch(strEmployeeJobTitleId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function


		''' <summary>Refetches this entity from the persistent storage</summary>
		''' <returns>True if refetch succeeded, false otherwise.</returns>
		Public Overrides Function Refetch() As Boolean
			' Uses the key currently held in memory. If StrEmployeeJobTitleId was changed since
			' the last load, this loads the row for the new key.
			Return Fetch(Me.StrEmployeeJobTitleId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Tests if the original value of the field with the input field index is equal to the null-value for that field.</summary>
		''' <param name="fieldIndex">the Field index of the field to test</param>
		''' <returns>true if field value is null, false otherwise</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As EmployeeJobTitleFieldIndex) As Boolean
			' CInt turns the enum into the position used to index Fields.
			Return Fields(CInt(fieldIndex)).IsNull
		End Function

		''' <summary>Tests if the current value of the field with the input field index is equal to the null-value for that field.</summary>
		''' <param name="fieldIndex">the Field index of the field to test</param>
		''' <returns>true if field value is null, false otherwise</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As EmployeeJobTitleFieldIndex) As Boolean
			' Checks the current, possibly edited value, unlike the original-value test above.
			Return CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' Builds a new relations object on every call.
			Return New EmployeeJobTitleRelations().GetAllRelations()
		End Function

	#Region "MultiUse Aggregates"
		''' <summary>MultiUse aggregate which retrieves the entities related to this entity by definition of 1:n or n:m, uses the non prefetch path fetch to fetch a related entity or collection. </summary>
		''' <param name="forceFetch">Flag to get an option to force a fetch of the related entities from the database even if they were previously loaded. When true forces a fetch.</param>
		''' <returns>EmployeeCollection</returns>
		Public Function GetMultiEmployee(ByVal forceFetch As Boolean) As EmployeeCollection
			' Keeps the collection's current factory and applies no extra filter.
			Return GetMultiEmployee(forceFetch, _employee.EntityFactoryToUse, Nothing)
		End Function

		''' <summary>MultiUse aggregate which retrieves the entities related to this entity by definition of 1:n or n:m, uses the non prefetch path fetch to fetch a related entity or collection. </summary>
		''' <param name="forceFetch">Flag to get an option to force a fetch of the related entities from the database even if they were previously loaded. When true forces a fetch.</param>
		''' <param name="entityFactoryToUse">EntityFactory to use. If not specified uses the assigned EntityFactory.</param>
		''' <returns>EmployeeCollection</returns>
		Public Function GetMultiEmployee(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As EmployeeCollection
			Return GetMultiEmployee(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary>MultiUse aggregate which retrieves the entities related to this entity by definition of 1:n or n:m, uses the non prefetch path fetch to fetch a related entity or collection. </summary>
		''' <param name="forceFetch">Flag to get an option to force a fetch of the related entities from the database even if they were previously loaded. When true forces a fetch.</param>
		''' <param name="Filter">Extra filter to limit the resultset</param>
		''' <returns>EmployeeCollection</returns>
		Public Function GetMultiEmployee(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As EmployeeCollection
			Return GetMultiEmployee(forceFetch, _employee.EntityFactoryToUse, Filter)
		End Function

    ''' <summary>MultiUse aggregate which retrieves the entities related to this entity by definition of 1:n or n:m, uses the non prefetch path fetch to fetch a related entity or collection. </summary>
    ''' <param name="forceFetch">Flag to get an option to force a fetch of the related entities from the database even if they were previously loaded. When true forces a fetch.</param>
    ''' <param name="entityFactoryToUse">EntityFactory to use. If not specified uses the assigned EntityFactory.</param>
    ''' <param name="Filter">Extra filter to limit the resultset</param>
    ''' <returns>EmployeeCollection</returns>
    Public Overridable Function GetMultiEmployee(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As EmployeeCollection
      ' Loads when the collection was never loaded, when forceFetch is True, or when AlwaysFetch
      ' is set. It never loads while the entity is being serialized or deserialized or is in
      ' design mode; the current contents are then returned as they are.
      If ((Not _alreadyFetchedEmployee) Or forceFetch Or _alwaysFetchEmployee) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not MyBase.InDesignMode Then
        ' Enlisting the collection first makes the read run in the same transaction as this
        ' entity.
        If Me.ParticipatesInTransaction AndAlso Not _employee.ParticipatesInTransaction Then
          Me.Transaction.Add(_employee)
        End If
        ' A normal fetch keeps items already in the collection; only forceFetch clears it first.
        ' The flag is reset afterwards so other GetMulti calls clear as usual.
        Me._employee.SuppressClearInGetMulti = Not forceFetch
        ' Nothing keeps the current factory. A factory that is passed stays on the collection for
        ' later calls too.
        If entityFactoryToUse IsNot Nothing Then
          Me._employee.EntityFactoryToUse = entityFactoryToUse
        End If
        ' This entity is the only related entity passed, so the query returns employees with this
        ' job title, narrowed by Filter when it is not Nothing. If the call throws, the fetched
        ' flag stays False and the next read tries again.
        Me._employee.GetMultiManyToOne(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing, Filter)
        Me._employee.SuppressClearInGetMulti = False
        Me._alreadyFetchedEmployee = True
      End If
      ' Returned even when no fetch ran, holding whatever it currently contains.
      Return Me._employee
    End Function

		''' <summary>Sets the collection parameters for the collection for 'Employee'. These settings will be taken into account
		''' when the property Employee is requested or GetMultiEmployee is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specifies the sort order of the items retrieved using this collection.</param>
		Public Overridable Sub SetCollectionParametersEmployee(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the parameters on the related collection property
			Me._employee.SortClauses=sortClauses
			' No fetch happens here. For the settings to apply to data already loaded, set
			' AlreadyFetchedEmployee to False or call GetMultiEmployee with forceFetch True.
			Me._employee.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>MultiUse aggregate which retrieves the entities related to this entity by definition of 1:n or n:m, uses the non prefetch path fetch to fetch a related entity or collection. </summary>
		''' <param name="forceFetch">Flag to get an option to force a fetch of the related entities from the database even if they were previously loaded. When true forces a fetch.</param>
		''' <returns>AccountCollection</returns>
		Public Function GetMultiAccountCollectionViaEmployee____(ByVal forceFetch As Boolean) As AccountCollection
			' Keeps the collection's current factory.
			Return GetMultiAccountCollectionViaEmployee____(forceFetch, _accountCollectionViaEmployee____.EntityFactoryToUse)
		End Function

    ''' <summary>MultiUse aggregate which retrieves the entities related to this entity by definition of 1:n or n:m, uses the non prefetch path fetch to fetch a related entity or collection. </summary>
    ''' <param name="forceFetch">Flag to get an option to force a fetch of the related entities from the database even if they were previously loaded. When true forces a fetch.</param>
    ''' <param name="entityFactoryToUse">EntityFactory to use. If not specified uses the assigned EntityFactory.</param>
    ''' <returns>AccountCollection</returns>
    Public Overridable Function GetMultiAccountCollectionViaEmployee____(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As AccountCollection
      ' Same guard as GetMultiEmployee: load when not yet loaded, when forced, or when
      ' always-fetch is set, but never during serialization, deserialization or design mode.
      If ((Not _alreadyFetchedAccountCollectionViaEmployee____) Or forceFetch Or _alwaysFetchAccountCollectionViaEmployee____) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not MyBase.InDesignMode Then
        If Me.ParticipatesInTransaction AndAlso Not _accountCollectionViaEmployee____.ParticipatesInTransaction Then
          Me.Transaction.Add(_accountCollectionViaEmployee____)
        End If
        ' A new filter is built for each call. It compares the job title key under the alias
        ' "EmployeeJobTitleEntity__", which must match the alias GetRelationsForField gives that
        ' side of the join. The key is read at this moment, so a changed StrEmployeeJobTitleId
        ' changes what loads.
        Dim filter As IPredicateExpression = New PredicateExpression()
        filter.Add(New FieldCompareValuePredicate(EmployeeJobTitleFields.StrEmployeeJobTitleId, ComparisonOperator.Equal, Me.StrEmployeeJobTitleId, "EmployeeJobTitleEntity__"))
        ' Non-forced loads keep existing items; forced loads clear them first.
        Me._accountCollectionViaEmployee____.SuppressClearInGetMulti = Not forceFetch
        If (entityFactoryToUse IsNot Nothing) Then
          Me._accountCollectionViaEmployee____.EntityFactoryToUse = entityFactoryToUse
        End If
        ' The relation chain supplies the joins to Account through the social security key; the
        ' filter only pins the job title.
        Me._accountCollectionViaEmployee____.GetMulti(filter, GetRelationsForField("AccountCollectionViaEmployee____"))
        Me._accountCollectionViaEmployee____.SuppressClearInGetMulti = False
        Me._alreadyFetchedAccountCollectionViaEmployee____ = True
      End If
      Return Me._accountCollectionViaEmployee____
    End Function

		''' <summary>Sets the collection parameters for the collection for 'AccountCollectionViaEmployee____'. These settings will be taken into account
		''' when the property AccountCollectionViaEmployee____ is requested or GetMultiAccountCollectionViaEmployee____ is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specifies the sort order of the items retrieved using this collection.</param>
		Public Overridable Sub SetCollectionParametersAccountCollectionViaEmployee____(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the parameters on the related collection property
			Me._accountCollectionViaEmployee____.SortClauses=sortClauses
			' No fetch happens here. The settings apply on the next load, so clear the fetched
			' flag or force a fetch to apply them.
			Me._accountCollectionViaEmployee____.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>MultiUse aggregate which retrieves the entities related to this entity by definition of 1:n or n:m, uses the non prefetch path fetch to fetch a related entity or collection. </summary>
		''' <param name="forceFetch">Flag to get an option to force a fetch of the related entities from the database even if they were previously loaded. When true forces a fetch.</param>
		''' <returns>AccountCollection</returns>
		Public Function GetMultiAccountCollectionViaEmployee__(ByVal forceFetch As Boolean) As AccountCollection
			' Keeps the collection's current factory.
			Return GetMultiAccountCollectionViaEmployee__(forceFetch, _accountCollectionViaEmployee__.EntityFactoryToUse)
		End Function

    ''' <summary>MultiUse aggregate which retrieves the entities related to this entity by definition of 1:n or n:m, uses the non prefetch path fetch to fetch a related entity or collection. </summary>
    ''' <param name="forceFetch">Flag to get an option to force a fetch of the related entities from the database even if they were previously loaded. When true forces a fetch.</param>
    ''' <param name="entityFactoryToUse">EntityFactory to use. If not specified uses the assigned EntityFactory.</param>
    ''' <returns>AccountCollection</returns>
    Public Overridable Function GetMultiAccountCollectionViaEmployee__(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As AccountCollection
      ' Same guard as above: no load during serialization, deserialization or design mode.
      If ((Not _alreadyFetchedAccountCollectionViaEmployee__) Or forceFetch Or _alwaysFetchAccountCollectionViaEmployee__) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not MyBase.InDesignMode Then
        If Me.ParticipatesInTransaction AndAlso Not _accountCollectionViaEmployee__.ParticipatesInTransaction Then
          Me.Transaction.Add(_accountCollectionViaEmployee__)
        End If
        ' Uses the same alias rule as the social security variant; the key is read when the call
        ' runs.
        Dim filter As IPredicateExpression = New PredicateExpression()
        filter.Add(New FieldCompareValuePredicate(EmployeeJobTitleFields.StrEmployeeJobTitleId, ComparisonOperator.Equal, Me.StrEmployeeJobTitleId, "EmployeeJobTitleEntity__"))
        Me._accountCollectionViaEmployee__.SuppressClearInGetMulti = Not forceFetch
        If (entityFactoryToUse IsNot Nothing) Then
          Me._accountCollectionViaEmployee__.EntityFactoryToUse = entityFactoryToUse
        End If
        ' Joins through the loan account key.
        Me._accountCollectionViaEmployee__.GetMulti(filter, GetRelationsForField("AccountCollectionViaEmployee__"))
        Me._accountCollectionViaEmployee__.SuppressClearInGetMulti = False
        Me._alreadyFetchedAccountCollectionViaEmployee__ = True
      End If
      Return Me._accountCollectionViaEmployee__
    End Function

		''' <summary>Sets the collection parameters for the collection for 'AccountCollectionViaEmployee__'. These settings will be taken into account
		''' when the property AccountCollectionViaEmployee__ is requested or GetMultiAccountCollectionViaEmployee__ is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specifies the sort order of the items retrieved using this collection.</param>
		Public Overridable Sub SetCollectionParametersAccountCollectionViaEmployee__(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the parameters on the related collection property
			Me._accountCollectionViaEmployee__.SortClauses=sortClauses
			' Takes effect on the next load only.
			Me._accountCollectionViaEmployee__.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>MultiUse aggregate which retrieves the entities related to this entity by definition of 1:n or n:m, uses the non prefetch path fetch to fetch a related entity or collection. </summary>
		''' <param name="forceFetch">Flag to get an option to force a fetch of the related entities from the database even if they were previously loaded. When true forces a fetch.</param>
		''' <returns>AccountCollection</returns>
		Public Function GetMultiAccountCollectionViaEmployee___(ByVal forceFetch As Boolean) As AccountCollection
			' Keeps the collection's current factory.
			Return GetMultiAccountCollectionViaEmployee___(forceFetch, _accountCollectionViaEmployee___.EntityFactoryToUse)
		End Function

    ''' <summary>MultiUse aggregate which retrieves the entities related to this entity by definition of 1:n or n:m, uses the non prefetch path fetch to fetch a related entity or collection. </summary>
    ''' <param name="forceFetch">Flag to get an option to force a fetch of the related entities from the database even if they were previously loaded. When true forces a fetch.</param>
    ''' <param name="entityFactoryToUse">EntityFactory to use. If not specified uses the assigned EntityFactory.</param>
    ''' <returns>AccountCollection</returns>
    Public Overridable Function GetMultiAccountCollectionViaEmployee___(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As AccountCollection
      ' Same guard as above.
      If ((Not _alreadyFetchedAccountCollectionViaEmployee___) Or forceFetch Or _alwaysFetchAccountCollectionViaEmployee___) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not MyBase.InDesignMode Then
        If Me.ParticipatesInTransaction AndAlso Not _accountCollectionViaEmployee___.ParticipatesInTransaction Then
          Me.Transaction.Add(_accountCollectionViaEmployee___)
        End If
        ' Uses the same alias rule; the key is read when the call runs.
        Dim filter As IPredicateExpression = New PredicateExpression()
        filter.Add(New FieldCompareValuePredicate(EmployeeJobTitleFields.StrEmployeeJobTitleId, ComparisonOperator.Equal, Me.StrEmployeeJobTitleId, "EmployeeJobTitleEntity__"))
        Me._accountCollectionViaEmployee___.SuppressClearInGetMulti = Not forceFetch
        If (entityFactoryToUse IsNot Nothing) Then
          Me._accountCollectionViaEmployee___.EntityFactoryToUse = entityFactoryToUse
        End If
        ' Joins through the salary account key.
        Me._accountCollectionViaEmployee___.GetMulti(filter, GetRelationsForField("AccountCollectionViaEmployee___"))
        Me._accountCollectionViaEmployee___.SuppressClearInGetMulti = False
        Me._alreadyFetchedAccountCollectionViaEmployee___ = True
      End If
      Return Me._accountCollectionViaEmployee___
    End Function

		''' <summary>Sets the collection parameters for the collection for 'AccountCollectionViaEmployee___'. These settings will be taken into account
		''' when the property AccountCollectionViaEmployee___ is requested or GetMultiAccountCollectionViaEmployee___ is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specifies the sort order of the items retrieved using this collection.</param>
		Public Overridable Sub SetCollectionParametersAccountCollectionViaEmployee___(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the parameters on the related collection property
			Me._accountCollectionViaEmployee___.SortClauses=sortClauses
			' Takes effect on the next load only.
			Me._accountCollectionViaEmployee___.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>MultiUse aggregate which retrieves the entities related to this entity by definition of 1:n or n:m, uses the non prefetch path fetch to fetch a related entity or collection. </summary>
		''' <param name="forceFetch">Flag to get an option to force a fetch of the related entities from the database even if they were previously loaded. When true forces a fetch.</param>
		''' <returns>AccountCollection</returns>
		Public Function GetMultiAccountCollectionViaEmployee_(ByVal forceFetch As Boolean) As AccountCollection
			' Keeps the collection's current factory.
			Return GetMultiAccountCollectionViaEmployee_(forceFetch, _accountCollectionViaEmployee_.EntityFactoryToUse)
		End Function

    ''' <summary>MultiUse aggregate which retrieves the entities related to this entity by definition of 1:n or n:m, uses the non prefetch path fetch to fetch a related entity or collection. </summary>
    ''' <param name="forceFetch">Flag to get an option to force a fetch of the related entities from the database even if they were previously loaded. When true forces a fetch.</param>
    ''' <param name="entityFactoryToUse">EntityFactory to use. If not specified uses the assigned EntityFactory.</param>
    ''' <returns>AccountCollection</returns>
    Public Overridable Function GetMultiAccountCollectionViaEmployee_(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As AccountCollection
      ' Same guard as above.
      If ((Not _alreadyFetchedAccountCollectionViaEmployee_) Or forceFetch Or _alwaysFetchAccountCollectionViaEmployee_) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not MyBase.InDesignMode Then
        If Me.ParticipatesInTransaction AndAlso Not _accountCollectionViaEmployee_.ParticipatesInTransaction Then
          Me.Transaction.Add(_accountCollectionViaEmployee_)
        End If
        ' Uses the same alias rule; the key is read when the call runs.
        Dim filter As IPredicateExpression = New PredicateExpression()
        filter.Add(New FieldCompareValuePredicate(EmployeeJobTitleFields.StrEmployeeJobTitleId, ComparisonOperator.Equal, Me.StrEmployeeJobTitleId, "EmployeeJobTitleEntity__"))
        Me._accountCollectionViaEmployee_.SuppressClearInGetMulti = Not forceFetch
        If (entityFactoryToUse IsNot Nothing) Then
          Me._accountCollectionViaEmployee_.EntityFactoryToUse = entityFactoryToUse
        End If
        ' Joins through the leave allowance account key.
        Me._accountCollectionViaEmployee_.GetMulti(filter, GetRelationsForField("AccountCollectionViaEmployee_"))
        Me._accountCollectionViaEmployee_.SuppressClearInGetMulti = False
        Me._alreadyFetchedAccountCollectionViaEmployee_ = True
      End If
      Return Me._accountCollectionViaEmployee_
    End Function

		''' <summary>Sets the collection parameters for the collection for 'AccountCollectionViaEmployee_'. These settings will be taken into account
		''' when the property AccountCollectionViaEmployee_ is requested or GetMultiAccountCollectionViaEmployee_ is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specifies the sort order of the items retrieved using this collection.</param>
		Public Overridable Sub SetCollectionParametersAccountCollectionViaEmployee_(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the parameters on the related collection property
			Me._accountCollectionViaEmployee_.SortClauses=sortClauses
			' Takes effect on the next load only.
			Me._accountCollectionViaEmployee_.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>MultiUse aggregate which retrieves the entities related to this entity by definition of 1:n or n:m, uses the non prefetch path fetch to fetch a related entity or collection. </summary>
		''' <param name="forceFetch">Flag to get an option to force a fetch of the related entities from the database even if they were previously loaded. When true forces a fetch.</param>
		''' <returns>AccountCollection</returns>
		Public Function GetMultiAccountCollectionViaEmployee(ByVal forceFetch As Boolean) As AccountCollection
			' Keeps the collection's current factory.
			Return GetMultiAccountCollectionViaEmployee(forceFetch, _accountCollectionViaEmployee.EntityFactoryToUse)
		End Function

    ''' <summary>MultiUse aggregate which retrieves the entities related to this entity by definition of 1:n or n:m, uses the non prefetch path fetch to fetch a related entity or collection. </summary>
    ''' <param name="forceFetch">Flag to get an option to force a fetch of the related entities from the database even if they were previously loaded. When true forces a fetch.</param>
    ''' <param name="entityFactoryToUse">EntityFactory to use. If not specified uses the assigned EntityFactory.</param>
    ''' <returns>AccountCollection</returns>
    Public Overridable Function GetMultiAccountCollectionViaEmployee(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As AccountCollection
      ' Same guard as above.
      If ((Not _alreadyFetchedAccountCollectionViaEmployee) Or forceFetch Or _alwaysFetchAccountCollectionViaEmployee) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not MyBase.InDesignMode Then
        If Me.ParticipatesInTransaction AndAlso Not _accountCollectionViaEmployee.ParticipatesInTransaction Then
          Me.Transaction.Add(_accountCollectionViaEmployee)
        End If
        ' Uses the same alias rule; the key is read when the call runs.
        Dim filter As IPredicateExpression = New PredicateExpression()
        filter.Add(New FieldCompareValuePredicate(EmployeeJobTitleFields.StrEmployeeJobTitleId, ComparisonOperator.Equal, Me.StrEmployeeJobTitleId, "EmployeeJobTitleEntity__"))
        Me._accountCollectionViaEmployee.SuppressClearInGetMulti = Not forceFetch
        If (entityFactoryToUse IsNot Nothing) Then
          Me._accountCollectionViaEmployee.EntityFactoryToUse = entityFactoryToUse
        End If
        ' Joins through the indemnity allowance account key.
        Me._accountCollectionViaEmployee.GetMulti(filter, GetRelationsForField("AccountCollectionViaEmployee"))
        Me._accountCollectionViaEmployee.SuppressClearInGetMulti = False
        Me._alreadyFetchedAccountCollectionViaEmployee = True
      End If
      Return Me._accountCollectionViaEmployee
    End Function

		''' <summary>Sets the collection parameters for the collection for 'AccountCollectionViaEmployee'. These settings will be taken into account
		''' when the property AccountCollectionViaEmployee is requested or GetMultiAccountCollectionViaEmployee is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specifies the sort order of the items retrieved using this collection.</param>
		Public Overridable Sub SetCollectionParametersAccountCollectionViaEmployee(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the parameters on the related collection property
			Me._accountCollectionViaEmployee.SortClauses=sortClauses
			' Takes effect on the next load only.
			Me._accountCollectionViaEmployee.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>MultiUse aggregate which retrieves the entities related to this entity by definition of 1:n or n:m, uses the non prefetch path fetch to fetch a related entity or collection. </summary>
		''' <param name="forceFetch">Flag to get an option to force a fetch of the related entities from the database even if they were previously loaded. When true forces a fetch.</param>
		''' <returns>EmployeeDepartmentCollection</returns>
		Public Function GetMultiEmployeeDepartmentCollectionViaEmployee(ByVal forceFetch As Boolean) As EmployeeDepartmentCollection
			' Keeps the collection's current factory.
			Return GetMultiEmployeeDepartmentCollectionViaEmployee(forceFetch, _employeeDepartmentCollectionViaEmployee.EntityFactoryToUse)
		End Function

    ''' <summary>MultiUse aggregate which retrieves the entities related to this entity by definition of 1:n or n:m, uses the non prefetch path fetch to fetch a related entity or collection. </summary>
    ''' <param name="forceFetch">Flag to get an option to force a fetch of the related entities from the database even if they were previously loaded. When true forces a fetch.</param>
    ''' <param name="entityFactoryToUse">EntityFactory to use. If not specified uses the assigned EntityFactory.</param>
    ''' <returns>EmployeeDepartmentCollection</returns>
    Public Overridable Function GetMultiEmployeeDepartmentCollectionViaEmployee(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As EmployeeDepartmentCollection
      ' Same guard as above.
      If ((Not _alreadyFetchedEmployeeDepartmentCollectionViaEmployee) Or forceFetch Or _alwaysFetchEmployeeDepartmentCollectionViaEmployee) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not MyBase.InDesignMode Then
        If Me.ParticipatesInTransaction AndAlso Not _employeeDepartmentCollectionViaEmployee.ParticipatesInTransaction Then
          Me.Transaction.Add(_employeeDepartmentCollectionViaEmployee)
        End If
        ' Uses the same alias rule; the key is read when the call runs.
        Dim filter As IPredicateExpression = New PredicateExpression()
        filter.Add(New FieldCompareValuePredicate(EmployeeJobTitleFields.StrEmployeeJobTitleId, ComparisonOperator.Equal, Me.StrEmployeeJobTitleId, "EmployeeJobTitleEntity__"))
        Me._employeeDepartmentCollectionViaEmployee.SuppressClearInGetMulti = Not forceFetch
        If (entityFactoryToUse IsNot Nothing) Then
          Me._employeeDepartmentCollectionViaEmployee.EntityFactoryToUse = entityFactoryToUse
        End If
        ' Joins Employee to EmployeeDepartment on the department key.
        Me._employeeDepartmentCollectionViaEmployee.GetMulti(filter, GetRelationsForField("EmployeeDepartmentCollectionViaEmployee"))
        Me._employeeDepartmentCollectionViaEmployee.SuppressClearInGetMulti = False
        Me._alreadyFetchedEmployeeDepartmentCollectionViaEmployee = True
      End If
      Return Me._employeeDepartmentCollectionViaEmployee
    End Function

		''' <summary>Sets the collection parameters for the collection for 'EmployeeDepartmentCollectionViaEmployee'. These settings will be taken into account
		''' when the property EmployeeDepartmentCollectionViaEmployee is requested or GetMultiEmployeeDepartmentCollectionViaEmployee is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specifies the sort order of the items retrieved using this collection.</param>
		Public Overridable Sub SetCollectionParametersEmployeeDepartmentCollectionViaEmployee(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the parameters on the related collection property
			Me._employeeDepartmentCollectionViaEmployee.SortClauses=sortClauses
			' Takes effect on the next load only.
			Me._employeeDepartmentCollectionViaEmployee.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

		''' <summary>MultiUse aggregate which retrieves the entities related to this entity by definition of 1:n or n:m, uses the non prefetch path fetch to fetch a related entity or collection. </summary>
		''' <param name="forceFetch">Flag to get an option to force a fetch of the related entities from the database even if they were previously loaded. When true forces a fetch.</param>
		''' <returns>EmployeeNationalityCollection</returns>
		Public Function GetMultiEmployeeNationalityCollectionViaEmployee(ByVal forceFetch As Boolean) As EmployeeNationalityCollection
			' Keeps the collection's current factory.
			Return GetMultiEmployeeNationalityCollectionViaEmployee(forceFetch, _employeeNationalityCollectionViaEmployee.EntityFactoryToUse)
		End Function

    ''' <summary>MultiUse aggregate which retrieves the entities related to this entity by definition of 1:n or n:m, uses the non prefetch path fetch to fetch a related entity or collection. </summary>
    ''' <param name="forceFetch">Flag to get an option to force a fetch of the related entities from the database even if they were previously loaded. When true forces a fetch.</param>
    ''' <param name="entityFactoryToUse">EntityFactory to use. If not specified uses the assigned EntityFactory.</param>
    ''' <returns>EmployeeNationalityCollection</returns>
    Public Overridable Function GetMultiEmployeeNationalityCollectionViaEmployee(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As EmployeeNationalityCollection
      ' Same guard as above.
      If ((Not _alreadyFetchedEmployeeNationalityCollectionViaEmployee) Or forceFetch Or _alwaysFetchEmployeeNationalityCollectionViaEmployee) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not MyBase.InDesignMode Then
        If Me.ParticipatesInTransaction AndAlso Not _employeeNationalityCollectionViaEmployee.ParticipatesInTransaction Then
          Me.Transaction.Add(_employeeNationalityCollectionViaEmployee)
        End If
        ' Uses the same alias rule; the key is read when the call runs.
        Dim filter As IPredicateExpression = New PredicateExpression()
        filter.Add(New FieldCompareValuePredicate(EmployeeJobTitleFields.StrEmployeeJobTitleId, ComparisonOperator.Equal, Me.StrEmployeeJobTitleId, "EmployeeJobTitleEntity__"))
        Me._employeeNationalityCollectionViaEmployee.SuppressClearInGetMulti = Not forceFetch
        If (entityFactoryToUse IsNot Nothing) Then
          Me._employeeNationalityCollectionViaEmployee.EntityFactoryToUse = entityFactoryToUse
        End If
        ' Joins Employee to EmployeeNationality on the nationality key.
        Me._employeeNationalityCollectionViaEmployee.GetMulti(filter, GetRelationsForField("EmployeeNationalityCollectionViaEmployee"))
        Me._employeeNationalityCollectionViaEmployee.SuppressClearInGetMulti = False
        Me._alreadyFetchedEmployeeNationalityCollectionViaEmployee = True
      End If
      Return Me._employeeNationalityCollectionViaEmployee
    End Function

		''' <summary>Sets the collection parameters for the collection for 'EmployeeNationalityCollectionViaEmployee'. These settings will be taken into account
		''' when the property EmployeeNationalityCollectionViaEmployee is requested or GetMultiEmployeeNationalityCollectionViaEmployee is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Specifies the sort order of the items retrieved using this collection.</param>
		Public Overridable Sub SetCollectionParametersEmployeeNationalityCollectionViaEmployee(ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression)
			' set the parameters on the related collection property
			Me._employeeNationalityCollectionViaEmployee.SortClauses=sortClauses
			' Takes effect on the next load only.
			Me._employeeNationalityCollectionViaEmployee.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

	#End Region


		''' <summary>Adds the internals to the active context.</summary>
		Protected Overrides Sub AddInternalsToContext()
			' Keeps every related collection in the same context as this entity, so entities
			' loaded into them are tracked with it. Any collection added to this class must be set
			' here too.
			Me._employee.ActiveContext = Me.ActiveContext
			Me._accountCollectionViaEmployee____.ActiveContext = Me.ActiveContext
			Me._accountCollectionViaEmployee__.ActiveContext = Me.ActiveContext
			Me._accountCollectionViaEmployee___.ActiveContext = Me.ActiveContext
			Me._accountCollectionViaEmployee_.ActiveContext = Me.ActiveContext
			Me._accountCollectionViaEmployee.ActiveContext = Me.ActiveContext
			Me._employeeDepartmentCollectionViaEmployee.ActiveContext = Me.ActiveContext
			Me._employeeNationalityCollectionViaEmployee.ActiveContext = Me.ActiveContext
		End Sub
			

		''' <summary>Performs insert logic for this entity. </summary>
		Protected Overrides Function InsertEntity() As Boolean
			' Inserts through the DAO inside this entity's transaction.
			Dim dao As EmployeeJobTitleDAO = DirectCast(CreateDAOInstance(), EmployeeJobTitleDAO)
			Return dao.AddNew(Me.Fields, Me.Transaction)
		End Function

		''' <summary>Performs update logic for this entity.</summary>
		Protected Overrides Function UpdateEntity() As Boolean
			Dim dao As EmployeeJobTitleDAO = DirectCast(CreateDAOInstance(), EmployeeJobTitleDAO)
			' The update is matched on the primary key.
			Return dao.UpdateExisting(Me.Fields, Me.Transaction)
		End Function

		''' <summary>Performs update logic for this entity. </summary>
		''' <param name="updateRestriction">The selection criteria to specify which records should be updated instead of just the PK field values</param>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			Dim dao As EmployeeJobTitleDAO = DirectCast(CreateDAOInstance(), EmployeeJobTitleDAO)
			' updateRestriction is added to the row selection, so the update can match no row when
			' the restriction fails.
			Return dao.UpdateExisting(Me.Fields, Me.Transaction, updateRestriction)
		End Function


		''' <summary>Initializes this Entity instance with empty values.</summary>
		''' <param name="validatorToUse">The validator object which will be used for validating this entity.</param>
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As Global.SD.LLBLGen.Pro.ORMSupportClasses.IValidator)
			' The base hooks bracket the setup: OnInitializing runs before any field exists, and
			' OnInitialized runs after the members are ready.
			Me.OnInitializing()
			' Fields are created before InitClassMembers here, while InitClassFetch does the
			' reverse. Both must finish before any property is read.
			Me.Fields = CreateFields()
			' Set so that a save inserts rather than updates.
			Me.IsNew = True
			Me.Validator = validatorToUse

			InitClassMembers()


			OnInitialized()
		End Sub

		''' <summary> Creates the fields.</summary>
		Protected Overridable Function CreateFields() As Global.SD.LLBLGen.Pro.ORMSupportClasses.IEntityFields
			' This is the field set whose positions Fields(2) in Fetch relies on.
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeJobTitleEntity)
		End Function

		''' <summary> Creates a new instance of a transaction object.</summary>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As String) As ITransaction
			Return New Transaction(levelOfIsolation, name)
		End Function
		''' <summary> Creates a new instance of the DefaultValueProvider for EmployeeJobTitleEntity.</summary>
		Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
			Return New TypeDefaultValue()
		End Function


		''' <summary>Gets all related data objects, stored by name. The name is the field name mapped onto the relation for that particular data element.</summary>
		''' <returns>Dictionary with per name the related referenced data element, which can be an entity collection or an entity or null/Nothing</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			' Keys equal the MemberNames strings. The values are the same collection objects the
			' entity holds, so changes made through this dictionary affect the entity.
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
			toReturn.Add("Employee", Me._employee)
			toReturn.Add("AccountCollectionViaEmployee____", Me._accountCollectionViaEmployee____)
			toReturn.Add("AccountCollectionViaEmployee__", Me._accountCollectionViaEmployee__)
			toReturn.Add("AccountCollectionViaEmployee___", Me._accountCollectionViaEmployee___)
			toReturn.Add("AccountCollectionViaEmployee_", Me._accountCollectionViaEmployee_)
			toReturn.Add("AccountCollectionViaEmployee", Me._accountCollectionViaEmployee)
			toReturn.Add("EmployeeDepartmentCollectionViaEmployee", Me._employeeDepartmentCollectionViaEmployee)
			toReturn.Add("EmployeeNationalityCollectionViaEmployee", Me._employeeNationalityCollectionViaEmployee)
			Return toReturn
		End Function

		''' <summary>Initializes the class with empty data, as if it is a new Entity, and fetches the data for the given PK value.</summary>
		''' <param name="strEmployeeJobTitleId">PK value for EmployeeJobTitle which data should be fetched into this EmployeeJobTitle object</param>
		''' <param name="validator">The validator object for this EmployeeJobTitleEntity</param>
		''' <param name="prefetchPathToUse">the PrefetchPath which defines the graph of objects to fetch as well</param>
		Protected Overridable Sub InitClassFetch(ByVal strEmployeeJobTitleId As System.String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			Me.OnInitializing()
			Me.Validator = validator
			' The collections must exist before Fetch, because a prefetch path fills them during
			' the fetch.
			InitClassMembers()
			Me.Fields = CreateFields()
			' A data access exception propagates out of the constructor, because Fetch catches
			' nothing.
			Dim wasSuccesful As Boolean = Fetch(strEmployeeJobTitleId, prefetchPathToUse, Nothing, Nothing)
			' When no row has the key, IsNew stays True, so a later save inserts instead of
			' updating.
			Me.IsNew = Not wasSuccesful

			OnInitialized()
		End Sub

		''' <summary>Initializes the class members</summary>
		Private Sub InitClassMembers()
			' Each collection gets its own factory instance. The factory decides which entity type
			' is created for each fetched row.
			Me._employee = New EmployeeCollection(New EmployeeEntityFactory())
			' Ties the Employee collection to this entity under the name "EmployeeJobTitle". The
			' Via collections get no such link.
			Me._employee.SetContainingEntityInfo(Me, "EmployeeJobTitle")
			Me._alwaysFetchEmployee = False
			Me._alreadyFetchedEmployee = False
			Me._accountCollectionViaEmployee____ = New AccountCollection(New AccountEntityFactory())
			Me._alwaysFetchAccountCollectionViaEmployee____ = False
			Me._alreadyFetchedAccountCollectionViaEmployee____ = False
			Me._accountCollectionViaEmployee__ = New AccountCollection(New AccountEntityFactory())
			Me._alwaysFetchAccountCollectionViaEmployee__ = False
			Me._alreadyFetchedAccountCollectionViaEmployee__ = False
			Me._accountCollectionViaEmployee___ = New AccountCollection(New AccountEntityFactory())
			Me._alwaysFetchAccountCollectionViaEmployee___ = False
			Me._alreadyFetchedAccountCollectionViaEmployee___ = False
			Me._accountCollectionViaEmployee_ = New AccountCollection(New AccountEntityFactory())
			Me._alwaysFetchAccountCollectionViaEmployee_ = False
			Me._alreadyFetchedAccountCollectionViaEmployee_ = False
			Me._accountCollectionViaEmployee = New AccountCollection(New AccountEntityFactory())
			Me._alwaysFetchAccountCollectionViaEmployee = False
			Me._alreadyFetchedAccountCollectionViaEmployee = False
			Me._employeeDepartmentCollectionViaEmployee = New EmployeeDepartmentCollection(New EmployeeDepartmentEntityFactory())
			Me._alwaysFetchEmployeeDepartmentCollectionViaEmployee = False
			Me._alreadyFetchedEmployeeDepartmentCollectionViaEmployee = False
			Me._employeeNationalityCollectionViaEmployee = New EmployeeNationalityCollection(New EmployeeNationalityEntityFactory())
			Me._alwaysFetchEmployeeNationalityCollectionViaEmployee = False
			Me._alreadyFetchedEmployeeNationalityCollectionViaEmployee = False

			' Runs after every member above is assigned, so injected code and
			' OnInitClassMembersComplete see complete collections.
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub

	#Region "Custom Property Hashtable Setup"
	
		''' <summary>Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Called only from the shared constructor, so these dictionaries are built exactly
			' once.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

			Dim fieldHashtable As Dictionary(Of String, String)
			' A new dictionary is created per field, so no two fields share entries. Every field
			' of the entity needs one: ten in all here.
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntSort", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrEmployeeJobTitleId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrDescriptionEn", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrDescriptionAr", fieldHashtable)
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
	#End Region
	
	
		''' <summary>Fetches the contents of this entity from the persistent storage using the pk value passed.</summary>
		''' <param name="strEmployeeJobTitleId">PK value for EmployeeJobTitle which data should be fetched into this EmployeeJobTitle object</param>
		''' <param name="prefetchPathToUse">The prefetchpath to use for fetching the data if necessary, otherwise not used.</param>
		''' <param name="contextToUse">The context to use when executing this fetch action.</param>
		''' <param name="excludedIncludedFields">The ExcludedIncludedFields instance which specifies additional fields to exclude or include from the default fields.</param>
		''' <returns>True if the fetch succeeded, false otherwise.</returns>
		Private Function Fetch(ByVal strEmployeeJobTitleId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			' False unless the fetch below completes without throwing.
			Dim toReturn As Boolean
			Try
				' OnFetch and OnFetchComplete bracket the load. The Finally runs OnFetchComplete
				' even when the DAO throws, and the exception still propagates.
				Me.OnFetch()
				Dim dao As IDao = Me.CreateDAOInstance()
				' FetchExisting receives the entity itself, so the requested key must be written
				' into Fields(2) before the call. Writing it afterwards would query with the old
				' value.
				Me.Fields(2).ForcedCurrentValueWrite(strEmployeeJobTitleId)
				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' Success means the fields ended in the Fetched state. A key with no matching row
				' yields False without an exception.
				toReturn = (Me.Fields.State = SD.LLBLGen.Pro.ORMSupportClasses.EntityState.Fetched)			
			Finally
				Me.OnFetchComplete()
			End Try
			Return toReturn
		End Function

		''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			' A new DAO is created for each operation.
			Return DAOFactory.CreateEmployeeJobTitleDAO()
		End Function
		''' <summary> Creates a new instance of the factory related to this entity</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			Return New EmployeeJobTitleEntityFactory()
		End Function


#Region "Class Property Declarations"
		''' <summary>Returns the RelationCollection of related entities filtered on their fields as specified by the passed expressions</summary>
		Public Shared ReadOnly Property Relations as EmployeeJobTitleRelations
			Get
				' A new instance is built on every access. The prefetch properties below set
				' aliases on relations taken from it.
				return new EmployeeJobTitleRelations()
			End Get
		End Property

		''' <summary>Returns a custom (static) list of Hashtables of strings indexed on strings with custom properties set for this entity type</summary>
		Public Shared ReadOnly Property CustomProperties as Dictionary(Of String, String)
			Get
				return _customProperties
			End Get
		End Property

		''' <summary> Returns the full name for the EmployeeCollection collection for use as a target for a prefetch path. This property is also provided
		''' to be able to rename the field 'Employee' in code without breaking compilation if Prefetch paths are used.</summary>
		Public Shared ReadOnly Property PrefetchPathEmployee as IPrefetchPathElement
			Get
				' Index 0 is safe because the "Employee" case adds exactly one relation. A new
				' target collection is created on each access.
				return new PrefetchPathElement(New EmployeeCollection(), CType(EmployeeJobTitleEntityBase.GetRelationsForField("Employee")(0), IEntityRelation), CType(EntityType.EmployeeJobTitleEntity, Integer), CType(EntityType.EmployeeEntity, Integer), 0, Nothing, Nothing, Nothing, "Employee", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property

		''' <summary>Returns the full name for the AccountCollection collection for use as a target for a prefetch path. This property is also provided
		''' to be able to rename the field 'AccountCollectionViaEmployee____' in code without breaking compilation if Prefetch paths are used.</summary>
		Public Shared ReadOnly Property PrefetchPathAccountCollectionViaEmployee____ as IPrefetchPathElement
			Get
				Dim relation as IEntityRelation = EmployeeJobTitleEntityBase.Relations.EmployeeEntityUsingStrEmployeeJobTitleId
				' The start side is left unaliased, and Employee gets "Employee_", the alias the
				' chain from GetRelationsForField uses for Employee. The two must agree for the
				' m:n hop.
				relation.SetAliases(string.Empty, "Employee_")
				' The relation above reaches Employee; the full chain from GetRelationsForField
				' supplies the hop to Account.
				return new PrefetchPathElement(New AccountCollection(), relation, CType(EntityType.EmployeeJobTitleEntity, Integer), CType(EntityType.AccountEntity, Integer), 0, Nothing, Nothing, EmployeeJobTitleEntityBase.GetRelationsForField("AccountCollectionViaEmployee____"), "AccountCollectionViaEmployee____", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns the full name for the AccountCollection collection for use as a target for a prefetch path. This property is also provided
		''' to be able to rename the field 'AccountCollectionViaEmployee__' in code without breaking compilation if Prefetch paths are used.</summary>
		Public Shared ReadOnly Property PrefetchPathAccountCollectionViaEmployee__ as IPrefetchPathElement
			Get
				Dim relation as IEntityRelation = EmployeeJobTitleEntityBase.Relations.EmployeeEntityUsingStrEmployeeJobTitleId
				' Same alias rule as above: "Employee_" must match GetRelationsForField.
				relation.SetAliases(string.Empty, "Employee_")
				return new PrefetchPathElement(New AccountCollection(), relation, CType(EntityType.EmployeeJobTitleEntity, Integer), CType(EntityType.AccountEntity, Integer), 0, Nothing, Nothing, EmployeeJobTitleEntityBase.GetRelationsForField("AccountCollectionViaEmployee__"), "AccountCollectionViaEmployee__", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns the full name for the AccountCollection collection for use as a target for a prefetch path. This property is also provided
		''' to be able to rename the field 'AccountCollectionViaEmployee___' in code without breaking compilation if Prefetch paths are used.</summary>
		Public Shared ReadOnly Property PrefetchPathAccountCollectionViaEmployee___ as IPrefetchPathElement
			Get
				Dim relation as IEntityRelation = EmployeeJobTitleEntityBase.Relations.EmployeeEntityUsingStrEmployeeJobTitleId
				' Same alias rule as above: "Employee_" must match GetRelationsForField.
				relation.SetAliases(string.Empty, "Employee_")
				return new PrefetchPathElement(New AccountCollection(), relation, CType(EntityType.EmployeeJobTitleEntity, Integer), CType(EntityType.AccountEntity, Integer), 0, Nothing, Nothing, EmployeeJobTitleEntityBase.GetRelationsForField("AccountCollectionViaEmployee___"), "AccountCollectionViaEmployee___", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns the full name for the AccountCollection collection for use as a target for a prefetch path. This property is also provided
		''' to be able to rename the field 'AccountCollectionViaEmployee_' in code without breaking compilation if Prefetch paths are used.</summary>
		Public Shared ReadOnly Property PrefetchPathAccountCollectionViaEmployee_ as IPrefetchPathElement
			Get
				Dim relation as IEntityRelation = EmployeeJobTitleEntityBase.Relations.EmployeeEntityUsingStrEmployeeJobTitleId
				' Same alias rule as above: "Employee_" must match GetRelationsForField.
				relation.SetAliases(string.Empty, "Employee_")
				return new PrefetchPathElement(New AccountCollection(), relation, CType(EntityType.EmployeeJobTitleEntity, Integer), CType(EntityType.AccountEntity, Integer), 0, Nothing, Nothing, EmployeeJobTitleEntityBase.GetRelationsForField("AccountCollectionViaEmployee_"), "AccountCollectionViaEmployee_", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns the full name for the AccountCollection collection for use as a target for a prefetch path. This property is also provided
		''' to be able to rename the field 'AccountCollectionViaEmployee' in code without breaking compilation if Prefetch paths are used.</summary>
		Public Shared ReadOnly Property PrefetchPathAccountCollectionViaEmployee as IPrefetchPathElement
			Get
				Dim relation as IEntityRelation = EmployeeJobTitleEntityBase.Relations.EmployeeEntityUsingStrEmployeeJobTitleId
				' Same alias rule as above: "Employee_" must match GetRelationsForField.
				relation.SetAliases(string.Empty, "Employee_")
				return new PrefetchPathElement(New AccountCollection(), relation, CType(EntityType.EmployeeJobTitleEntity, Integer), CType(EntityType.AccountEntity, Integer), 0, Nothing, Nothing, EmployeeJobTitleEntityBase.GetRelationsForField("AccountCollectionViaEmployee"), "AccountCollectionViaEmployee", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns the full name for the EmployeeDepartmentCollection collection for use as a target for a prefetch path. This property is also provided
		''' to be able to rename the field 'EmployeeDepartmentCollectionViaEmployee' in code without breaking compilation if Prefetch paths are used.</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeDepartmentCollectionViaEmployee as IPrefetchPathElement
			Get
				Dim relation as IEntityRelation = EmployeeJobTitleEntityBase.Relations.EmployeeEntityUsingStrEmployeeJobTitleId
				' Same alias rule as above: "Employee_" must match GetRelationsForField.
				relation.SetAliases(string.Empty, "Employee_")
				return new PrefetchPathElement(New EmployeeDepartmentCollection(), relation, CType(EntityType.EmployeeJobTitleEntity, Integer), CType(EntityType.EmployeeDepartmentEntity, Integer), 0, Nothing, Nothing, EmployeeJobTitleEntityBase.GetRelationsForField("EmployeeDepartmentCollectionViaEmployee"), "EmployeeDepartmentCollectionViaEmployee", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>Returns the full name for the EmployeeNationalityCollection collection for use as a target for a prefetch path. This property is also provided
		''' to be able to rename the field 'EmployeeNationalityCollectionViaEmployee' in code without breaking compilation if Prefetch paths are used.</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeNationalityCollectionViaEmployee as IPrefetchPathElement
			Get
				Dim relation as IEntityRelation = EmployeeJobTitleEntityBase.Relations.EmployeeEntityUsingStrEmployeeJobTitleId
				' Same alias rule as above: "Employee_" must match GetRelationsForField.
				relation.SetAliases(string.Empty, "Employee_")
				return new PrefetchPathElement(New EmployeeNationalityCollection(), relation, CType(EntityType.EmployeeJobTitleEntity, Integer), CType(EntityType.EmployeeNationalityEntity, Integer), 0, Nothing, Nothing, EmployeeJobTitleEntityBase.GetRelationsForField("EmployeeNationalityCollectionViaEmployee"), "EmployeeNationalityCollectionViaEmployee", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

#End Region

#Region "Custom Entity Properties"
		''' <summary>Returns the type of this entity as a string. Used by LLBLGenProEntityName property. Is also
		''' usable for other goals, e.g. in code to get the name of the entity as string instead of using a hard coded string</summary>
		<Browsable(false), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityName As String
			Get
				Return "EmployeeJobTitleEntity"
			End Get
		End Property
		''' <summary>Returns a custom (static) list of Hashtables of strings indexed on strings with custom properties set for this entity type</summary>
		<XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property CustomPropertiesOfType As Dictionary(Of String, String)
			Get
				' Instance access to the shared dictionary; every instance sees the same one.
				return CustomProperties
			End Get
		End Property

		''' <summary>Returns a custom (static) list of Hashtables of strings indexed on strings with custom properties set for the entity fields of this entity</summary>
		Public Shared ReadOnly Property FieldsCustomProperties as Dictionary(Of String, Dictionary(Of String, String))
			Get
				return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>Returns a custom (static) list of Hashtables of strings indexed on strings with custom properties set for the entity fields of this entity</summary>
		<XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType As Dictionary(Of String, Dictionary(Of String, String))
			Get
				' Instance access to the shared per-field dictionaries.
				return FieldsCustomProperties
			End Get
		End Property

#Region "Field Properties"

		''' <summary>Returns current value for CntId field</summary>
		 Public Overridable ReadOnly Property CntId As Int32 
			Get
				 ' Read-only: there is no setter, so CntId cannot be assigned through this class.
				 return CType(GetValue(EmployeeJobTitleFieldIndex.CntId, True), System.Int32)
			End Get
		End Property

		''' <summary>Returns current value for IntSort field</summary>
		 Public Overridable Property IntSort As Int32
			Get
				 return CType(GetValue(EmployeeJobTitleFieldIndex.IntSort, True), System.Int32)
			End Get
			Set
				SetValue(EmployeeJobTitleFieldIndex.IntSort, value, True)
			End Set
		End Property

		''' <summary>Returns current value for StrEmployeeJobTitleId field. <br/><br/>
		''' Db field's comment:<br/><i>string of 2 letters for abbreviating or representing EmployeeJobTitle in the database ID</i></summary>
		 Public Overridable Property StrEmployeeJobTitleId As String
			Get
				 return CType(GetValue(EmployeeJobTitleFieldIndex.StrEmployeeJobTitleId, True), System.String)
			End Get
			Set
				' Changing the key changes which row Refetch loads and which rows the Via
				' collections filter on.
				SetValue(EmployeeJobTitleFieldIndex.StrEmployeeJobTitleId, value, True)
			End Set
		End Property

		''' <summary>Returns current value for StrDescriptionEn field. <br/><br/>
		''' Db field's comment:<br/><i>EmployeeJobTitle English Description</i></summary>
		 Public Overridable Property StrDescriptionEn As String
			Get
				 return CType(GetValue(EmployeeJobTitleFieldIndex.StrDescriptionEn, True), System.String)
			End Get
			Set
				SetValue(EmployeeJobTitleFieldIndex.StrDescriptionEn, value, True)
			End Set
		End Property

		''' <summary>Returns current value for StrDescriptionAr field. <br/><br/>
		''' Db field's comment:<br/><i>EmployeeJobTitle Arabic Description</i></summary>
		 Public Overridable Property StrDescriptionAr As String
			Get
				 return CType(GetValue(EmployeeJobTitleFieldIndex.StrDescriptionAr, True), System.String)
			End Get
			Set
				SetValue(EmployeeJobTitleFieldIndex.StrDescriptionAr, value, True)
			End Set
		End Property

		''' <summary>Returns current value for SintRecVer field. <br/><br/>
		''' Db field's comment:<br/><i>Recored version</i></summary>
		 Public Overridable Property SintRecVer As Int16
			Get
				 ' SintRecVer, DtmDateEntered, StrUserName, StrTerminalName and StrVer are
				 ' ordinary writable fields. This class fills none of them before an insert or
				 ' update.
				 return CType(GetValue(EmployeeJobTitleFieldIndex.SintRecVer, True), System.Int16)
			End Get
			Set
				SetValue(EmployeeJobTitleFieldIndex.SintRecVer, value, True)
			End Set
		End Property

		''' <summary>Returns current value for DtmDateEntered field. <br/><br/>
		''' Db field's comment:<br/><i>Log Date and time autoInc</i></summary>
		 Public Overridable Property DtmDateEntered As System.DateTime
			Get
				 return CType(GetValue(EmployeeJobTitleFieldIndex.DtmDateEntered, True), System.DateTime)
			End Get
			Set
				SetValue(EmployeeJobTitleFieldIndex.DtmDateEntered, value, True)
			End Set
		End Property

		''' <summary>Returns current value for StrUserName field. <br/><br/>
		''' Db field's comment:<br/><i>User name</i></summary>
		 Public Overridable Property StrUserName As String
			Get
				 return CType(GetValue(EmployeeJobTitleFieldIndex.StrUserName, True), System.String)
			End Get
			Set
				SetValue(EmployeeJobTitleFieldIndex.StrUserName, value, True)
			End Set
		End Property

		''' <summary>Returns current value for StrTerminalName field. <br/><br/>
		''' Db field's comment:<br/><i>Terminal name</i></summary>
		 Public Overridable Property StrTerminalName As String
			Get
				 return CType(GetValue(EmployeeJobTitleFieldIndex.StrTerminalName, True), System.String)
			End Get
			Set
				SetValue(EmployeeJobTitleFieldIndex.StrTerminalName, value, True)
			End Set
		End Property

		''' <summary>Returns current value for StrVer field. <br/><br/>
		''' Db field's comment:<br/><i>Version</i></summary>
		 Public Overridable Property StrVer As String
			Get
				 return CType(GetValue(EmployeeJobTitleFieldIndex.StrVer, True), System.String)
			End Get
			Set
				SetValue(EmployeeJobTitleFieldIndex.StrVer, value, True)
			End Set
		End Property


#End Region
#Region "Related Entity Properties"

		''' <summary>Retrieves all related entities of type 'EmployeeEntity' using a relation of type '1:n'.</summary>
		Public Overridable ReadOnly Property Employee() As EmployeeCollection
			Get
				' Lazy: the first read queries the database. Later reads return the loaded
				' collection unless AlwaysFetchEmployee is set.
				return GetMultiEmployee(false)
			End Get
		End Property
		''' <summary>
		''' Hidden from design-time property grids; it controls loading, not data.
		''' </summary>
		<Browsable(False)> _
		Public Property AlwaysFetchEmployee() As Boolean
			Get
				return _alwaysFetchEmployee 
			End Get
			Set
				' Takes effect on the next property read; nothing is fetched now.
				_alwaysFetchEmployee = value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedEmployee() As Boolean
			Get
				return _alreadyFetchedEmployee
			End Get
			Set
				' Only a change from True to False clears the loaded items, so the next read
				' queries again. Setting True loads nothing and treats the current contents as
				' complete.
				if _alreadyFetchedEmployee AndAlso not value AndAlso (_employee IsNot Nothing) then
					_employee.Clear()
				end if 	
				_alreadyFetchedEmployee = value
			End Set
		End Property
		''' <summary>Retrieves all related entities of type 'AccountEntity' using a relation of type 'm:n'.</summary>
		Public Overridable ReadOnly Property AccountCollectionViaEmployee____() As AccountCollection
			Get
				' Lazy: the first read runs the joined query through Employee.
				return GetMultiAccountCollectionViaEmployee____(false)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchAccountCollectionViaEmployee____() As Boolean
			Get
				return _alwaysFetchAccountCollectionViaEmployee____ 
			End Get
			Set
				' Takes effect on the next property read.
				_alwaysFetchAccountCollectionViaEmployee____ = value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedAccountCollectionViaEmployee____() As Boolean
			Get
				return _alreadyFetchedAccountCollectionViaEmployee____
			End Get
			Set
				' Same rule: a change from True to False empties the collection and forces a
				' reload on the next read.
				if _alreadyFetchedAccountCollectionViaEmployee____ AndAlso not value AndAlso (_accountCollectionViaEmployee____ IsNot Nothing) then
					_accountCollectionViaEmployee____.Clear()
				end if 	
				_alreadyFetchedAccountCollectionViaEmployee____ = value
			End Set
		End Property
		''' <summary>Retrieves all related entities of type 'AccountEntity' using a relation of type 'm:n'.</summary>
		Public Overridable ReadOnly Property AccountCollectionViaEmployee__() As AccountCollection
			Get
				' Lazy: the first read runs the joined query through Employee.
				return GetMultiAccountCollectionViaEmployee__(false)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchAccountCollectionViaEmployee__() As Boolean
			Get
				return _alwaysFetchAccountCollectionViaEmployee__ 
			End Get
			Set
				' Takes effect on the next property read.
				_alwaysFetchAccountCollectionViaEmployee__ = value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedAccountCollectionViaEmployee__() As Boolean
			Get
				return _alreadyFetchedAccountCollectionViaEmployee__
			End Get
			Set
				' A change from True to False empties the collection and forces a reload.
				if _alreadyFetchedAccountCollectionViaEmployee__ AndAlso not value AndAlso (_accountCollectionViaEmployee__ IsNot Nothing) then
					_accountCollectionViaEmployee__.Clear()
				end if 	
				_alreadyFetchedAccountCollectionViaEmployee__ = value
			End Set
		End Property
		''' <summary>Retrieves all related entities of type 'AccountEntity' using a relation of type 'm:n'.</summary>
		Public Overridable ReadOnly Property AccountCollectionViaEmployee___() As AccountCollection
			Get
				' Lazy: the first read runs the joined query through Employee.
				return GetMultiAccountCollectionViaEmployee___(false)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchAccountCollectionViaEmployee___() As Boolean
			Get
				return _alwaysFetchAccountCollectionViaEmployee___ 
			End Get
			Set
				' Takes effect on the next property read.
				_alwaysFetchAccountCollectionViaEmployee___ = value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedAccountCollectionViaEmployee___() As Boolean
			Get
				return _alreadyFetchedAccountCollectionViaEmployee___
			End Get
			Set
				' A change from True to False empties the collection and forces a reload.
				if _alreadyFetchedAccountCollectionViaEmployee___ AndAlso not value AndAlso (_accountCollectionViaEmployee___ IsNot Nothing) then
					_accountCollectionViaEmployee___.Clear()
				end if 	
				_alreadyFetchedAccountCollectionViaEmployee___ = value
			End Set
		End Property
		''' <summary>Retrieves all related entities of type 'AccountEntity' using a relation of type 'm:n'.</summary>
		Public Overridable ReadOnly Property AccountCollectionViaEmployee_() As AccountCollection
			Get
				' Lazy: the first read runs the joined query through Employee.
				return GetMultiAccountCollectionViaEmployee_(false)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchAccountCollectionViaEmployee_() As Boolean
			Get
				return _alwaysFetchAccountCollectionViaEmployee_ 
			End Get
			Set
				' Takes effect on the next property read.
				_alwaysFetchAccountCollectionViaEmployee_ = value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedAccountCollectionViaEmployee_() As Boolean
			Get
				return _alreadyFetchedAccountCollectionViaEmployee_
			End Get
			Set
				' A change from True to False empties the collection and forces a reload.
				if _alreadyFetchedAccountCollectionViaEmployee_ AndAlso not value AndAlso (_accountCollectionViaEmployee_ IsNot Nothing) then
					_accountCollectionViaEmployee_.Clear()
				end if 	
				_alreadyFetchedAccountCollectionViaEmployee_ = value
			End Set
		End Property
		''' <summary>Retrieves all related entities of type 'AccountEntity' using a relation of type 'm:n'.</summary>
		Public Overridable ReadOnly Property AccountCollectionViaEmployee() As AccountCollection
			Get
				' Lazy: the first read runs the joined query through Employee.
				return GetMultiAccountCollectionViaEmployee(false)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchAccountCollectionViaEmployee() As Boolean
			Get
				return _alwaysFetchAccountCollectionViaEmployee 
			End Get
			Set
				' Takes effect on the next property read.
				_alwaysFetchAccountCollectionViaEmployee = value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedAccountCollectionViaEmployee() As Boolean
			Get
				return _alreadyFetchedAccountCollectionViaEmployee
			End Get
			Set
				' A change from True to False empties the collection and forces a reload.
				if _alreadyFetchedAccountCollectionViaEmployee AndAlso not value AndAlso (_accountCollectionViaEmployee IsNot Nothing) then
					_accountCollectionViaEmployee.Clear()
				end if 	
				_alreadyFetchedAccountCollectionViaEmployee = value
			End Set
		End Property
		''' <summary>Retrieves all related entities of type 'EmployeeDepartmentEntity' using a relation of type 'm:n'.</summary>
		Public Overridable ReadOnly Property EmployeeDepartmentCollectionViaEmployee() As EmployeeDepartmentCollection
			Get
				' Lazy: the first read runs the joined query through Employee.
				return GetMultiEmployeeDepartmentCollectionViaEmployee(false)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchEmployeeDepartmentCollectionViaEmployee() As Boolean
			Get
				return _alwaysFetchEmployeeDepartmentCollectionViaEmployee 
			End Get
			Set
				' Takes effect on the next property read.
				_alwaysFetchEmployeeDepartmentCollectionViaEmployee = value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeeDepartmentCollectionViaEmployee() As Boolean
			Get
				return _alreadyFetchedEmployeeDepartmentCollectionViaEmployee
			End Get
			Set
				' A change from True to False empties the collection and forces a reload.
				if _alreadyFetchedEmployeeDepartmentCollectionViaEmployee AndAlso not value AndAlso (_employeeDepartmentCollectionViaEmployee IsNot Nothing) then
					_employeeDepartmentCollectionViaEmployee.Clear()
				end if 	
				_alreadyFetchedEmployeeDepartmentCollectionViaEmployee = value
			End Set
		End Property
		''' <summary>Retrieves all related entities of type 'EmployeeNationalityEntity' using a relation of type 'm:n'.</summary>
		Public Overridable ReadOnly Property EmployeeNationalityCollectionViaEmployee() As EmployeeNationalityCollection
			Get
				' Lazy: the first read runs the joined query through Employee.
				return GetMultiEmployeeNationalityCollectionViaEmployee(false)
			End Get
		End Property
		<Browsable(False)> _
		Public Property AlwaysFetchEmployeeNationalityCollectionViaEmployee() As Boolean
			Get
				return _alwaysFetchEmployeeNationalityCollectionViaEmployee 
			End Get
			Set
				' Takes effect on the next property read.
				_alwaysFetchEmployeeNationalityCollectionViaEmployee = value
			End Set
		End Property
		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeeNationalityCollectionViaEmployee() As Boolean
			Get
				return _alreadyFetchedEmployeeNationalityCollectionViaEmployee
			End Get
			Set
				' A change from True to False empties the collection and forces a reload.
				if _alreadyFetchedEmployeeNationalityCollectionViaEmployee AndAlso not value AndAlso (_employeeNationalityCollectionViaEmployee IsNot Nothing) then
					_employeeNationalityCollectionViaEmployee.Clear()
				end if 	
				_alreadyFetchedEmployeeNationalityCollectionViaEmployee = value
			End Set
		End Property


#End Region

		''' <summary>Gets the type of the hierarchy this entity is in.</summary>
		<XmlIgnore(), Browsable(False)> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType As InheritanceHierarchyType
			Get
				' No inheritance: this entity is neither a supertype nor a subtype.
				Return InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Gets or sets a value indicating whether this entity is a subtype</summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>Returns the EntityType enum value for this entity.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue As Integer
			Get
				' This is the same entity type used in CreateFields and in the prefetch path
				' elements.
				Return CType(EntityType.EmployeeJobTitleEntity, Integer)
			End Get
		End Property

#End Region

		''' <summary>Names of the related entity members of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' These strings are the keys matched in GetRelationsForField, SetRelatedEntityProperty
			''' and GetRelatedData. Renaming one here alone breaks the match.
			''' </summary>
			Public Shared ReadOnly Employee As String = "Employee"
			Public Shared ReadOnly AccountCollectionViaEmployee____ As String = "AccountCollectionViaEmployee____"
			Public Shared ReadOnly AccountCollectionViaEmployee__ As String = "AccountCollectionViaEmployee__"
			Public Shared ReadOnly AccountCollectionViaEmployee___ As String = "AccountCollectionViaEmployee___"
			Public Shared ReadOnly AccountCollectionViaEmployee_ As String = "AccountCollectionViaEmployee_"
			Public Shared ReadOnly AccountCollectionViaEmployee As String = "AccountCollectionViaEmployee"
			Public Shared ReadOnly EmployeeDepartmentCollectionViaEmployee As String = "EmployeeDepartmentCollectionViaEmployee"
			Public Shared ReadOnly EmployeeNationalityCollectionViaEmployee As String = "EmployeeNationalityCollectionViaEmployee"

			''' <summary>
			''' Private so the class is never instantiated; it only holds the names.
			''' </summary>
			Private Sub New()
			End Sub
		End Class

	End Class 
End Namespace
