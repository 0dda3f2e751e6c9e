Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses


Namespace EntityClasses
	''' <summary>
	''' Base class for the EmployeeDepartmentEntity class.
	''' </summary>
	<Serializable()> _
	Public MustInherit Class EmployeeDepartmentEntityBase
		Inherits CommonEntityBase

#Region "Class Member Declarations"
		''' <summary>
		''' Each related set keeps three members: the collection, an "always fetch" flag that forces
		''' a database read on every access, and an "already fetched" flag that lets later reads
		''' return the cached contents without a query. Employee is the direct 1:n set. The others
		''' are m:n sets reached through EmployeeEntity rows whose StrEmployeeDepartmentId points
		''' here. WithEvents lets the collections raise events into this entity.
		''' </summary>
		Private WithEvents _employee As EmployeeCollection
		Private _alwaysFetchEmployee, _alreadyFetchedEmployee As Boolean
		''' <summary>
		''' This set is reached through the employee's social security account key. The five account
		''' sets differ only in which employee foreign key they follow (see GetRelationsForField),
		''' so the underscores in their names must stay in step with the relation cases there.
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
		Private WithEvents _employeeJobTitleCollectionViaEmployee As EmployeeJobTitleCollection
		Private _alwaysFetchEmployeeJobTitleCollectionViaEmployee, _alreadyFetchedEmployeeJobTitleCollectionViaEmployee As Boolean
		Private WithEvents _employeeNationalityCollectionViaEmployee As EmployeeNationalityCollection
		Private _alwaysFetchEmployeeNationalityCollectionViaEmployee, _alreadyFetchedEmployeeNationalityCollectionViaEmployee As Boolean
		''' <summary>
		''' Shared by every instance and every derived class. They are filled once, by the shared
		''' constructor, before any instance exists.
		''' </summary>
		Private Shared _customProperties As Dictionary(Of String, String)
		Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))
#End Region

#Region "Constructors and Initialization"

		''' <summary>Static CTor for setting up custom property hashtables. Is executed before the first instance creation of this entity class or a derived entity class</summary>
		Shared Sub New()
			' Runs once per AppDomain, before the first instance of this class or a derived class
			' is created. CustomProperties and FieldsCustomProperties are never Nothing when read
			' through an instance.
			SetupCustomPropertyHashtables()
		End Sub


		''' <summary>General purpose default constructor</summary>
		Public Sub New()
			MyBase.New()
			' Nothing means no validator. InitClassEmpty creates the fields before the member
			' collections, and marks the entity as new.
			Me.InitClassEmpty(Nothing)
		End Sub


		''' <summary>General purpose constructor for fetching a single entity</summary>
		Public Sub New(ByVal strEmployeeDepartmentId As System.String)
			MyBase.New()
			' Fetches immediately. If no row matches the key, the entity is left with IsNew = True
			' and still holds the given key in its key field.
			Me.InitClassFetch(strEmployeeDepartmentId, Nothing, Nothing)
		End Sub


		''' <summary>General purpose constructor for fetching a single entity using a prefetch path</summary>
		Public Sub New(ByVal strEmployeeDepartmentId As System.String, ByVal prefetchPathToUse As IPrefetchPath)
			MyBase.New()
			Me.InitClassFetch(strEmployeeDepartmentId, Nothing, prefetchPathToUse)
		End Sub


		''' <summary>General purpose constructor for fetching a single entity using an already created Validator instance</summary>
		Public Sub New(ByVal strEmployeeDepartmentId As System.String, ByVal validator As IValidator)
			MyBase.New()
			Me.InitClassFetch(strEmployeeDepartmentId, validator, Nothing)
		End Sub


		''' <summary>Protected CTor for deserialization</summary>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' The base restores the fields and state. Only the members this class writes in
			' GetObjectData are read back here.
			MyBase.New(info, context)

			' Every key read here must match, character for character, a key written in
			' GetObjectData. A missing key makes GetValue or GetBoolean throw while the object is
			' being deserialized. For an entity that was marked for deletion when serialized, the
			' collection values come back as Nothing.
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
			Me._employeeJobTitleCollectionViaEmployee = CType(info.GetValue("_employeeJobTitleCollectionViaEmployee", GetType(EmployeeJobTitleCollection)), EmployeeJobTitleCollection)
			Me._alwaysFetchEmployeeJobTitleCollectionViaEmployee = info.GetBoolean("_alwaysFetchEmployeeJobTitleCollectionViaEmployee")
			Me._alreadyFetchedEmployeeJobTitleCollectionViaEmployee = info.GetBoolean("_alreadyFetchedEmployeeJobTitleCollectionViaEmployee")
			Me._employeeNationalityCollectionViaEmployee = CType(info.GetValue("_employeeNationalityCollectionViaEmployee", GetType(EmployeeNationalityCollection)), EmployeeNationalityCollection)
			Me._alwaysFetchEmployeeNationalityCollectionViaEmployee = info.GetBoolean("_alwaysFetchEmployeeNationalityCollectionViaEmployee")
			Me._alreadyFetchedEmployeeNationalityCollectionViaEmployee = info.GetBoolean("_alreadyFetchedEmployeeNationalityCollectionViaEmployee")

			' Runs after all members are restored, so the base fixup sees the collections and
			' flags already in place.
			Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())
			' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub


		''' <summary>Performs extra deserialization logic</summary>
		''' <param name="fieldIndex">The field being desync'ed.</param>
		Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
			' __LLBLGENPRO_USER_CODE_REGION_START PerformDesyncSetupFKFieldChange
			Dim fieldIndexEnum As EmployeeDepartmentFieldIndex = CType(fieldIndex, EmployeeDepartmentFieldIndex)
			' This entity owns no foreign key fields of its own, so every field index falls
			' through to the base handling.
			Select Case fieldIndexEnum
				Case Else
					MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
			End Select
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub


		''' <summary>Gets the type of the inheritance info provider.</summary>
		''' <returns>The type of the inheritance info provider.</returns>
		Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
			' __LLBLGENPRO_USER_CODE_REGION_START GetInheritanceInfoProvider
			Return InheritanceInfoProviderSingleton.GetInstance()
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Function


		''' <summary>Initializes this object, after the entity has been populated using XML, with objects in XML which should be present because they're defined in one of the relations the entity is mapped on. Any related entity fetched but not yet present in the object graph of this object, will be directly added to the object graph, so they can be processed in the binding code. This code is only executed if XML was actually found, otherwise the already existing binding code is run.</summary>
		Protected Overrides Sub PostReadXmlFixups()
			' After an XML read, a set counts as fetched only if the XML brought at least one
			' element for it. An empty set stays unfetched, so its next property read still
			' queries the database. A set that truly has no rows is therefore queried again after
			' an XML round trip.
			Me._alreadyFetchedEmployee = (Me._employee.Count > 0)
			Me._alreadyFetchedAccountCollectionViaEmployee____ = (Me._accountCollectionViaEmployee____.Count > 0)
			Me._alreadyFetchedAccountCollectionViaEmployee__ = (Me._accountCollectionViaEmployee__.Count > 0)
			Me._alreadyFetchedAccountCollectionViaEmployee___ = (Me._accountCollectionViaEmployee___.Count > 0)
			Me._alreadyFetchedAccountCollectionViaEmployee_ = (Me._accountCollectionViaEmployee_.Count > 0)
			Me._alreadyFetchedAccountCollectionViaEmployee = (Me._accountCollectionViaEmployee.Count > 0)
			Me._alreadyFetchedEmployeeJobTitleCollectionViaEmployee = (Me._employeeJobTitleCollectionViaEmployee.Count > 0)
			Me._alreadyFetchedEmployeeNationalityCollectionViaEmployee = (Me._employeeNationalityCollectionViaEmployee.Count > 0)

		End Sub


		''' <summary>Gets a relations collection which represent a relation of this entity to a field of another entity, which is convertable to the type of this entity. This relation could be a direct relation of the field's entity to the Entity of this instance,
		'''  or an indirect one(1 hop), via a many-to-many relation of that type directed back to the type of this instance</summary>
		''' <remarks>This collection is later on used inverted in GetRelationInfoReferencingField</remarks>
		''' <param name="fieldName">Name of the field for which get the relation</param>
		''' <returns>RelationCollection</returns>
		Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
			' This delegates to the shared lookup so that instance and static callers get the same
			' relations for a field name.
			Return GetRelationsForField(fieldName)
		End Function


		''' <summary>Gets a relations collection which represent a relation of this entity to a field of another entity, which is convertable to the type of this entity. This relation could be a direct relation of the field's entity to the Entity of this instance,
		'''  or an indirect one(1 hop), via a many-to-many relation of that type directed back to the type of this instance</summary>
		''' <remarks>This collection is later on used inverted in GetRelationInfoReferencingField in derived classes</remarks>
		''' <param name="fieldName">Name of the field for which get the relation</param>
		''' <returns>RelationCollection</returns>
		Public Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
			' A fresh collection is built on every call, so callers may add to or alias it without
			' affecting other callers.
			Dim toReturn As New RelationCollection()
			Select Case fieldName
				' This is a direct 1:n link. It is a single relation and needs no aliases.
				Case "Employee"
					toReturn.Add(Relations.EmployeeEntityUsingStrEmployeeDepartmentId)
				' The m:n paths take two hops: department to Employee, then Employee to the
				' target. The department side is aliased "EmployeeDepartmentEntity__" and the
				' employee hop "Employee_". The GetMulti filters and the prefetch paths below
				' depend on these exact alias strings.
				Case "AccountCollectionViaEmployee____"
					toReturn.Add(Relations.EmployeeEntityUsingStrEmployeeDepartmentId, "EmployeeDepartmentEntity__", "Employee_", JoinHint.None)
					' The target side gets String.Empty as its alias, so it is the plain,
					' unaliased entity that the collection itself fetches.
					toReturn.Add(EmployeeEntityBase.Relations.AccountEntityUsingStrSocialSecurityAccountId, "Employee_", String.Empty, JoinHint.None)
				' Follows the employee's loan account key.
				Case "AccountCollectionViaEmployee__"
					toReturn.Add(Relations.EmployeeEntityUsingStrEmployeeDepartmentId, "EmployeeDepartmentEntity__", "Employee_", JoinHint.None)
					toReturn.Add(EmployeeEntityBase.Relations.AccountEntityUsingStrLoanAccountId, "Employee_", String.Empty, JoinHint.None)
				' Follows the employee's salary account key.
				Case "AccountCollectionViaEmployee___"
					toReturn.Add(Relations.EmployeeEntityUsingStrEmployeeDepartmentId, "EmployeeDepartmentEntity__", "Employee_", JoinHint.None)
					toReturn.Add(EmployeeEntityBase.Relations.AccountEntityUsingStrSalaryAccountId, "Employee_", String.Empty, JoinHint.None)
				' Follows the employee's leave allowance account key.
				Case "AccountCollectionViaEmployee_"
					toReturn.Add(Relations.EmployeeEntityUsingStrEmployeeDepartmentId, "EmployeeDepartmentEntity__", "Employee_", JoinHint.None)
					toReturn.Add(EmployeeEntityBase.Relations.AccountEntityUsingStrLeaveAllowanceAccountId, "Employee_", String.Empty, JoinHint.None)
				' Follows the employee's indemnity allowance account key.
				Case "AccountCollectionViaEmployee"
					toReturn.Add(Relations.EmployeeEntityUsingStrEmployeeDepartmentId, "EmployeeDepartmentEntity__", "Employee_", JoinHint.None)
					toReturn.Add(EmployeeEntityBase.Relations.AccountEntityUsingStrIndemnityAllowanceAccountId, "Employee_", String.Empty, JoinHint.None)
				' Same two-hop shape, ending at the employee's job title.
				Case "EmployeeJobTitleCollectionViaEmployee"
					toReturn.Add(Relations.EmployeeEntityUsingStrEmployeeDepartmentId, "EmployeeDepartmentEntity__", "Employee_", JoinHint.None)
					toReturn.Add(EmployeeEntityBase.Relations.EmployeeJobTitleEntityUsingStrEmployeeJobTitleId, "Employee_", String.Empty, JoinHint.None)
				' Same two-hop shape, ending at the employee's nationality.
				Case "EmployeeNationalityCollectionViaEmployee"
					toReturn.Add(Relations.EmployeeEntityUsingStrEmployeeDepartmentId, "EmployeeDepartmentEntity__", "Employee_", JoinHint.None)
					toReturn.Add(EmployeeEntityBase.Relations.EmployeeNationalityEntityUsingStrEmployeeNationalityId, "Employee_", String.Empty, JoinHint.None)
				' An unknown field name returns an empty RelationCollection, not Nothing and not
				' an exception.
				Case Else
					' __LLBLGENPRO_USER_CODE_REGION_START GetEmptyRelationCollection
					' __LLBLGENPRO_USER_CODE_REGION_END
			End Select
			' Callers such as the GetMulti methods pass this collection straight to a query, so an
			' empty result means the query carries no joins.
			Return toReturn
		End Function

		''' <summary>ISerializable member. Does custom serialization so event handlers do not get serialized.</summary>
		''' <param name="info">The serialization info.</param>
		''' <param name="context">The streaming context.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' The same variable is reused for every set, and it is reset to Nothing before each
			' one. That way a set on a deleted entity can never inherit the previous set's
			' reference.
			Dim toAddCollection As IEntityCollection = Nothing
			toAddCollection = Nothing
			' For an entity marked for deletion, Nothing is written in place of each collection,
			' so its related rows are not carried along in the serialized graph. The two flags are
			' still written either way, so the deserialization constructor always finds every key
			' it reads.
			If Not Me.MarkedForDeletion Then
				toAddCollection = _employee
			End If
			' The key names here are the contract with the deserialization constructor. Renaming
			' one side alone breaks round trips.
			info.AddValue("_employee", toAddCollection)
			info.AddValue("_alwaysFetchEmployee", _alwaysFetchEmployee)
			info.AddValue("_alreadyFetchedEmployee", _alreadyFetchedEmployee)
			toAddCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toAddCollection = _accountCollectionViaEmployee____
			End If
			info.AddValue("_accountCollectionViaEmployee____", toAddCollection)
			info.AddValue("_alwaysFetchAccountCollectionViaEmployee____", _alwaysFetchAccountCollectionViaEmployee____)
			info.AddValue("_alreadyFetchedAccountCollectionViaEmployee____", _alreadyFetchedAccountCollectionViaEmployee____)
			toAddCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toAddCollection = _accountCollectionViaEmployee__
			End If
			info.AddValue("_accountCollectionViaEmployee__", toAddCollection)
			info.AddValue("_alwaysFetchAccountCollectionViaEmployee__", _alwaysFetchAccountCollectionViaEmployee__)
			info.AddValue("_alreadyFetchedAccountCollectionViaEmployee__", _alreadyFetchedAccountCollectionViaEmployee__)
			toAddCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toAddCollection = _accountCollectionViaEmployee___
			End If
			info.AddValue("_accountCollectionViaEmployee___", toAddCollection)
			info.AddValue("_alwaysFetchAccountCollectionViaEmployee___", _alwaysFetchAccountCollectionViaEmployee___)
			info.AddValue("_alreadyFetchedAccountCollectionViaEmployee___", _alreadyFetchedAccountCollectionViaEmployee___)
			toAddCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toAddCollection = _accountCollectionViaEmployee_
			End If
			info.AddValue("_accountCollectionViaEmployee_", toAddCollection)
			info.AddValue("_alwaysFetchAccountCollectionViaEmployee_", _alwaysFetchAccountCollectionViaEmployee_)
			info.AddValue("_alreadyFetchedAccountCollectionViaEmployee_", _alreadyFetchedAccountCollectionViaEmployee_)
			toAddCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toAddCollection = _accountCollectionViaEmployee
			End If
			info.AddValue("_accountCollectionViaEmployee", toAddCollection)
			info.AddValue("_alwaysFetchAccountCollectionViaEmployee", _alwaysFetchAccountCollectionViaEmployee)
			info.AddValue("_alreadyFetchedAccountCollectionViaEmployee", _alreadyFetchedAccountCollectionViaEmployee)
			toAddCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toAddCollection = _employeeJobTitleCollectionViaEmployee
			End If
			info.AddValue("_employeeJobTitleCollectionViaEmployee", toAddCollection)
			info.AddValue("_alwaysFetchEmployeeJobTitleCollectionViaEmployee", _alwaysFetchEmployeeJobTitleCollectionViaEmployee)
			info.AddValue("_alreadyFetchedEmployeeJobTitleCollectionViaEmployee", _alreadyFetchedEmployeeJobTitleCollectionViaEmployee)
			toAddCollection = Nothing
			If Not Me.MarkedForDeletion Then
				toAddCollection = _employeeNationalityCollectionViaEmployee
			End If
			info.AddValue("_employeeNationalityCollectionViaEmployee", toAddCollection)
			info.AddValue("_alwaysFetchEmployeeNationalityCollectionViaEmployee", _alwaysFetchEmployeeNationalityCollectionViaEmployee)
			info.AddValue("_alreadyFetchedEmployeeNationalityCollectionViaEmployee", _alreadyFetchedEmployeeNationalityCollectionViaEmployee)
			' The base writes the fields and entity state after the members are added.
			MyBase.GetObjectData(info, context)
		End Sub

		''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
		''' <param name="propertyName">Name of the property.</param>
		''' <param name="entity">Entity to set as an related entity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
			' The prefetch logic calls this once per related entity it found, using the member
			' names listed in MemberNames.
			Select Case propertyName
				Case "Employee"
					' The flag is set even when entity is Nothing. A prefetch that found no rows
					' therefore still counts as fetched, and the next property read does not query
					' again.
					_alreadyFetchedEmployee = True
					If Not entity Is Nothing Then
						' This goes through the property, not the field. Because the flag was set
						' on the line above, the property getter does not trigger a fetch of its
						' own before the Add.
						Me.Employee.Add(CType(entity, EmployeeEntity))
					End If
				Case "AccountCollectionViaEmployee____"
					' Same pattern as Employee. The flag is set first so the property read below
					' returns the cached set instead of querying.
					_alreadyFetchedAccountCollectionViaEmployee____ = True
					If Not entity Is Nothing Then
						Me.AccountCollectionViaEmployee____.Add(CType(entity, AccountEntity))
					End If
				Case "AccountCollectionViaEmployee__"
					_alreadyFetchedAccountCollectionViaEmployee__ = True
					If Not entity Is Nothing Then
						Me.AccountCollectionViaEmployee__.Add(CType(entity, AccountEntity))
					End If
				Case "AccountCollectionViaEmployee___"
					_alreadyFetchedAccountCollectionViaEmployee___ = True
					If Not entity Is Nothing Then
						Me.AccountCollectionViaEmployee___.Add(CType(entity, AccountEntity))
					End If
				Case "AccountCollectionViaEmployee_"
					_alreadyFetchedAccountCollectionViaEmployee_ = True
					If Not entity Is Nothing Then
						Me.AccountCollectionViaEmployee_.Add(CType(entity, AccountEntity))
					End If
				Case "AccountCollectionViaEmployee"
					_alreadyFetchedAccountCollectionViaEmployee = True
					If Not entity Is Nothing Then
						Me.AccountCollectionViaEmployee.Add(CType(entity, AccountEntity))
					End If
				Case "EmployeeJobTitleCollectionViaEmployee"
					_alreadyFetchedEmployeeJobTitleCollectionViaEmployee = True
					If Not entity Is Nothing Then
						Me.EmployeeJobTitleCollectionViaEmployee.Add(CType(entity, EmployeeJobTitleEntity))
					End If
				Case "EmployeeNationalityCollectionViaEmployee"
					_alreadyFetchedEmployeeNationalityCollectionViaEmployee = True
					If Not entity Is Nothing Then
						Me.EmployeeNationalityCollectionViaEmployee.Add(CType(entity, EmployeeNationalityEntity))
					End If
			End Select
		End Sub

		''' <summary>Sets the internal parameter related to the fieldname passed to the instance relatedEntity.</summary>
		''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
			' Only the direct 1:n Employee set takes part in synchronisation. The m:n sets are
			' filled only by fetching and are ignored here, so any other field name does nothing.
			Select Case fieldName
				Case "Employee"
					' There is no null check. A Nothing relatedEntity is passed straight to Add.
					_employee.Add(CType(relatedEntity, EmployeeEntity))
			End Select
		End Sub

		''' <summary>Unsets the internal parameter related to the fieldname passed to the instance relatedEntity. Reverses the actions taken by SetRelatedEntity()</summary>
		''' <param name="relatedEntity">Instance to unset as the related entity of type entityType</param>
		''' <param name="fieldName">Name of field mapped onto the relation which resolves in the instance relatedEntity</param>
		''' <param name="signalRelatedEntityManyToOne">if set to true it will notify the manytoone side, if applicable.</param>
		<EditorBrowsable(EditorBrowsableState.Never)> _
		Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
			' This reverses SetRelatedEntity for Employee only. Other field names are ignored.
			Select Case fieldName
				Case "Employee"
					' signalRelatedEntityManyToOne is passed through unchanged. It decides whether
					' the employee side is told about the removal as well.
					MyBase.PerformRelatedEntityRemoval(_employee, relatedEntity, signalRelatedEntityManyToOne)
			End Select
		End Sub

		''' <summary>Gets a collection of related entities referenced by this entity which depend on this entity (this entity is the PK side of their FK fields).</summary>
		''' <returns>Collection with one or more instances.</returns>
		Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
			' This entity holds no single related entity on either side, so both dependency lists
			' are always empty. A new list is returned on each call.
			Dim toReturn As New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary>Gets a collection of related entities referenced by this entity which this entity depends on (this entity is the FK side of their PK fields).</summary>
		''' <returns>Collection with one or more instances.</returns>
		Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
			' The list is empty for the same reason: there are no many-to-one references held as
			' single entities.
			Dim toReturn As New List(Of IEntity)()
			Return toReturn
		End Function

		''' <summary>Gets the list of entity collections stored as member variables in this entity.</summary>
		''' <returns>Collection with 0 or more IEntityCollection instances.</returns>
		Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
			' Only the 1:n Employee set is reported. The m:n sets are views reached through
			' Employee and are left out of this list.
			Dim toReturn As New List(Of IEntityCollection)()
			toReturn.Add(_employee)
			Return toReturn
		End Function

#Region "Custom Property Hashtable Setup"
		''' <summary>Initializes the hashtables for the entity type and entity field custom properties. </summary>
		Private Shared Sub SetupCustomPropertyHashtables()
			' Both tables are rebuilt from scratch. This runs only from the shared constructor, so
			' it happens once per AppDomain.
			_customProperties = New Dictionary(Of String, String)()
			_fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()
			' Each field gets its own empty dictionary, keyed by field name. A fresh instance is
			' created before every Add, so no two fields share one.
			Dim fieldHashtable As Dictionary(Of String, String) = Nothing
			fieldHashtable = New Dictionary(Of String, String)()
			' The ten names here match the field indexes 0 to 9 used by the properties below, from
			' CntId (0) to StrVer (9). A field added to the entity needs an entry here too, or
			' lookups by its name will find no key.
			_fieldsCustomProperties.Add("CntId", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("IntSort", fieldHashtable)
			fieldHashtable = New Dictionary(Of String, String)()
			_fieldsCustomProperties.Add("StrEmployeeDepartmentId", fieldHashtable)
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

#End Region

#Region "Class Methods"

		''' <summary>Retrieves an entity using the primary key value specified. Will retrieve any entity and return it in the correct type. If prefetch elements were specified in the path for this type and more than one entity were found, the first entity of the same type as this
		''' instance will be returned, the other are fetched recursively.</summary>
		''' <param name="strEmployeeDepartmentId">PK value for EmployeeDepartment which data should be fetched into this EmployeeDepartment object</param>
		''' <returns>True on success, false on failure or not found.</returns>
		Public Function FetchUsingPK(ByVal strEmployeeDepartmentId As System.String) As Boolean
			' The four overloads differ only in which arguments default to Nothing. All of them
			' end in the private Fetch.
			Return FetchUsingPK(strEmployeeDepartmentId, Nothing, Nothing, Nothing)
		End Function


		''' <summary>Retrieves an entity using the primary key value specified. Will retrieve any entity and return it in the correct type. If prefetch elements were specified in the path for this type and more than one entity were found, the first entity of the same type as this
		''' instance will be returned, the other are fetched recursively.</summary>
		''' <param name="strEmployeeDepartmentId">PK value for EmployeeDepartment which data should be fetched into this EmployeeDepartment object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use, overruling any default prefetch path set for the entity.</param>
		''' <returns>True on success, false on failure or not found.</returns>
		Public Function FetchUsingPK(ByVal strEmployeeDepartmentId As System.String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
			Return FetchUsingPK(strEmployeeDepartmentId, prefetchPathToUse, Nothing, Nothing)
		End Function

		''' <summary>Retrieves an entity using the primary key value specified and using the Context specified. If prefetch elements were specified in the path for this type and more than one entity were found, the first entity of the same type as this
		''' instance will be returned, the other are fetched recursively.
		''' The Context is used to load related data which isn't directly below this entity in a hierarchy.</summary>
		''' <param name="strEmployeeDepartmentId">PK value for EmployeeDepartment which data should be fetched into this EmployeeDepartment object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use, overruling any default prefetch path set for the entity.</param>
		''' <param name="contextToUse">Context to use for fetch</param>
		''' <returns>True on success, false on failure or not found.</returns>
		Public Function FetchUsingPK(ByVal strEmployeeDepartmentId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
			' This overload passes no field exclusion list, so all fields are read.
			Return Fetch(strEmployeeDepartmentId, prefetchPathToUse, contextToUse, Nothing)
		End Function


		''' <summary>Retrieves an entity using the primary key value specified and using the Context and expressions specified.
		''' Will retrieve any entity and return it in the correct type. If prefetch elements were specified in the path for this type and more than one entity were found, the first entity of the same type as this
		''' instance will be returned, the other are fetched recursively.
		''' The Context is used to load related data which isn't directly below this entity in a hierarchy.
		''' The expressions are used to limit the number of results returned similar to an adapter FetchUsingCriteria.</summary>
		''' <param name="strEmployeeDepartmentId">PK value for EmployeeDepartment which data should be fetched into this EmployeeDepartment object</param>
		''' <param name="prefetchPathToUse">The prefetch path to use, overruling any default prefetch path set for the entity.</param>
		''' <param name="contextToUse">Context to use for fetch</param>
		''' <param name="excludedIncludedFields">The ExcludeIncludeFieldsList object which specifies the fields which have to be excluded / included.</param>
		''' <returns>True on success, false on failure or not found.</returns>
		Public Function FetchUsingPK(ByVal strEmployeeDepartmentId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			' With excludedIncludedFields, only part of the fields may be loaded. Reading a field
			' that was left out gives its unfetched value, not the database value.
			Return Fetch(strEmployeeDepartmentId, prefetchPathToUse, contextToUse, excludedIncludedFields)
		End Function


		''' <summary> Re-fetches the current instance using the original fetch parameters. If there were prefetch paths specified, these are re-applied as well. In a two-phase fetch the original filter is replaced with a new filter containing the PK values already
		'''  fetched. </summary>
		''' <returns>True on success, false on failure or not found.</returns>
		Public Overrides Function Refetch() As Boolean
			' This refetches by the key currently held in StrEmployeeDepartmentId, with Nothing
			' for the prefetch path, context and field list.
			Return Fetch(Me.StrEmployeeDepartmentId, Nothing, Nothing, Nothing)
		End Function

		''' <summary>Tests whether the original value of the field specified by the parameter fieldIndex is null.  
		''' <br/><br/>Useful for nullable fields to detect whether null is returned because the value in the database is Null, or because the field wasn't fetched. 
		'''</summary>
		''' <param name="fieldIndex">The fieldIndex.</param>
		''' <returns>true if the original value for the field is Null, false otherwise.</returns>
		Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As EmployeeDepartmentFieldIndex) As Boolean
			' This reads the original value through IEntityFieldCore.IsNull, so a current value
			' that has since been changed does not affect the answer.
			Return DirectCast(MyBase.Fields(CInt(fieldIndex)), IEntityFieldCore).IsNull
		End Function

		''' <summary>Tests whether the current value of the field specified by the parameter fieldIndex is null.  
		''' <br/><br/>Useful for nullable fields to detect whether null is returned because the value in the database is Null, or because the field wasn't fetched. 
		'''</summary>
		''' <param name="fieldIndex">The fieldIndex.</param>
		''' <returns>true if the current value for the field is Null, false otherwise.</returns>
		Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As EmployeeDepartmentFieldIndex) As Boolean
			' This checks the current value, which may differ from the original after a SetValue.
			Return MyBase.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
		End Function

		''' <summary>Will return all entity-relations for this entity, which means relations to entities the entity of this objects holds a reference to.</summary>
		''' <returns>A list of all the relations the EmployeeDepartmentEntity entity has with other entities.</returns>
		Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
			' A new relations object is created on each call, so the returned list belongs to the
			' caller.
			Dim toReturn As List(Of IEntityRelation) = New EmployeeDepartmentRelations().GetAllRelations()

			' __LLBLGENPRO_USER_CODE_REGION_START GetAllRelations			
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return toReturn
		End Function


#Region "MultiEntityCollection fetching routines"
		''' <summary>Retrieves in a single call all objects through relations. The EntityCollection parameters will be cleared out before the actual
		''' fetch.Use GetMulti routines with the predicate parameter to limit the resultset.
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the EntityCollection, otherwise, it won't save those changes to the database.</param>
		Public Function GetMultiEmployee(ByVal forceFetch As Boolean) As EmployeeCollection
			' Reuses the collection's current factory and applies no extra filter.
			Return GetMultiEmployee(forceFetch, _employee.EntityFactoryToUse, Nothing)
		End Function

		''' <summary>Retrieves in a single call all objects through relations. The EntityCollection parameters will be cleared out before the actual
		''' fetch.Use GetMulti routines with the predicate parameter to limit the resultset.
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the EntityCollection, otherwise, it won't save those changes to the database.</param>
		''' <param name="entityFactoryToUse">The entity factory to use for collection elements. If left to Nothing, the default entityFactory for the collection will be used.</param>
		Public Function GetMultiEmployee(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As EmployeeCollection
			Return GetMultiEmployee(forceFetch, entityFactoryToUse, Nothing)
		End Function

		''' <summary>Retrieves in a single call all objects through relations. The EntityCollection parameters will be cleared out before the actual
		''' fetch.Use GetMulti routines with the predicate parameter to limit the resultset.
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the EntityCollection, otherwise, it won't save those changes to the database.</param>
		''' <param name="Filter">PredicateExpression to limit the resultset.</param>
		Public Function GetMultiEmployee(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As EmployeeCollection
			' The current factory is kept, and Filter only narrows the employee rows.
			Return GetMultiEmployee(forceFetch, _employee.EntityFactoryToUse, Filter)
		End Function

		''' <summary>Retrieves in a single call all objects through relations. The EntityCollection parameters will be cleared out before the actual
		''' fetch.Use GetMulti routines with the predicate parameter to limit the resultset.
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the EntityCollection, otherwise, it won't save those changes to the database.</param>
		''' <param name="Filter">PredicateExpression to limit the resultset.</param>
		''' <param name="entityFactoryToUse">The entity factory to use for collection elements. If left to Nothing, the default entityFactory for the collection will be used.</param>
		Public Overridable Function GetMultiEmployee(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As EmployeeCollection
			' This fetches when the set was never fetched, when forceFetch is passed, or when
			' always-fetch is on. It is skipped while serializing, while deserializing, or in
			' design mode, so touching the property then never reaches the database; the current
			' contents are returned instead.
			If ( Not _alreadyFetchedEmployee Or forceFetch Or _alwaysFetchEmployee) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' __LLBLGENPRO_USER_CODE_REGION_START GetMultiEmployee
				' __LLBLGENPRO_USER_CODE_REGION_END
				If MyBase.ParticipatesInTransaction AndAlso Not _employee.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_employee)
				End If
				' Without forceFetch, the collection is not cleared before the read. Rows already
				' in memory, with any unsaved edits, stay in place and the results are merged in.
				' With forceFetch, the collection is cleared first and local edits are lost.
				_employee.SuppressClearInGetMulti=Not forceFetch
				' Nothing keeps the factory the collection already has. A non-Nothing factory
				' replaces it for this and every later fetch of this set.
				If entityFactoryToUse IsNot Nothing
					_employee.EntityFactoryToUse = entityFactoryToUse
				End If

				' Me is passed so that only employees belonging to this department are read.
				' Filter, which may be Nothing, adds extra conditions on top of that.
				_employee.GetMultiManyToOne(Nothing, Nothing, Nothing, Nothing, Nothing, Me, Nothing, Nothing, Filter)
				' The suppression is turned back off, so a later GetMulti on this same collection
				' clears it as normal. If the fetch throws, this line and the flag below are
				' skipped, and the next read tries again.
				_employee.SuppressClearInGetMulti=False
				' This is set only after a fetch completes. Later reads return the cached set
				' until it is forced, always-fetch is on, or AlreadyFetchedEmployee is set back to
				' False.
				_alreadyFetchedEmployee = True
			End If
			return _employee
		End Function

		''' <summary>Sets the collection parameters for the collection for 'Employee'. These settings will be taken into account
		''' when the property Employee is requested or GetMultiEmployee is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if clauses were specified.</param>
		Public Overridable Sub SetCollectionParametersEmployee(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' __LLBLGENPRO_USER_CODE_REGION_START SetCollectionParametersEmployee
			' __LLBLGENPRO_USER_CODE_REGION_END		
			Me._employee.SortClauses=sortClauses
			' These settings apply to later fetches only. Items already loaded are not re-sorted
			' or trimmed.
			Me._employee.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary>Retrieves in a single call all objects through relations. The EntityCollection parameters will be cleared out before the actual
		''' fetch.Use GetMulti routines with the predicate parameter to limit the resultset.
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the EntityCollection, otherwise, it won't save those changes to the database.</param>
		Public Function GetMultiAccountCollectionViaEmployee____(ByVal forceFetch As Boolean) As AccountCollection
			' The m:n overloads take no filter parameter. Their only condition is this
			' department's key.
			Return GetMultiAccountCollectionViaEmployee____(forceFetch, _accountCollectionViaEmployee____.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves in a single call all objects through relations. The EntityCollection parameters will be cleared out before the actual
		''' fetch.Use GetMulti routines with the predicate parameter to limit the resultset.
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the EntityCollection, otherwise, it won't save those changes to the database.</param>
		''' <param name="entityFactoryToUse">The entity factory to use for collection elements. If left to Nothing, the default entityFactory for the collection will be used.</param>
		Public Overridable Function GetMultiAccountCollectionViaEmployee____(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As AccountCollection
			' The same fetch rules as GetMultiEmployee apply: first read, forced, or always-fetch,
			' and never while serializing, deserializing, or in design mode.
			If ( Not _alreadyFetchedAccountCollectionViaEmployee____ Or forceFetch Or _alwaysFetchAccountCollectionViaEmployee____) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' __LLBLGENPRO_USER_CODE_REGION_START GetMultiAccountCollectionViaEmployee____
				' __LLBLGENPRO_USER_CODE_REGION_END
				If MyBase.ParticipatesInTransaction AndAlso Not _accountCollectionViaEmployee____.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_accountCollectionViaEmployee____)
				End If
				' This matches the department by its key value on the "EmployeeDepartmentEntity__"
				' alias. That alias must match the one given to the first relation in
				' GetRelationsForField, or the predicate refers to a table that is not in the
				' query.
				Dim filter As IPredicateExpression = New PredicateExpression()
				' This reads StrEmployeeDepartmentId at call time. On a new entity whose key is
				' not yet set, the filter compares against that unset value.
				filter.Add(New FieldCompareValuePredicate(EmployeeDepartmentFields.StrEmployeeDepartmentId, ComparisonOperator.Equal, Me.StrEmployeeDepartmentId, "EmployeeDepartmentEntity__"))
				' Without forceFetch, existing contents are kept and the results are merged in, as
				' with Employee.
				_accountCollectionViaEmployee____.SuppressClearInGetMulti=Not forceFetch
				If entityFactoryToUse IsNot Nothing
					_accountCollectionViaEmployee____.EntityFactoryToUse = entityFactoryToUse
				End If

				' The two-hop relations join through Employee, so one account row can arrive once
				' per matching employee. Which rows are kept is up to the collection, not this
				' method.
				_accountCollectionViaEmployee____.GetMulti(filter, GetRelationsForField("AccountCollectionViaEmployee____"))
				' Restores normal clearing for any later GetMulti on this collection.
				_accountCollectionViaEmployee____.SuppressClearInGetMulti=False
				_alreadyFetchedAccountCollectionViaEmployee____ = True
			End If
			return _accountCollectionViaEmployee____
		End Function

		''' <summary>Sets the collection parameters for the collection for 'AccountCollectionViaEmployee____'. These settings will be taken into account
		''' when the property AccountCollectionViaEmployee____ is requested or GetMultiAccountCollectionViaEmployee____ is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if clauses were specified.</param>
		Public Overridable Sub SetCollectionParametersAccountCollectionViaEmployee____(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' __LLBLGENPRO_USER_CODE_REGION_START SetCollectionParametersAccountCollectionViaEmployee____
			' __LLBLGENPRO_USER_CODE_REGION_END		
			Me._accountCollectionViaEmployee____.SortClauses=sortClauses
			Me._accountCollectionViaEmployee____.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary>Retrieves in a single call all objects through relations. The EntityCollection parameters will be cleared out before the actual
		''' fetch.Use GetMulti routines with the predicate parameter to limit the resultset.
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the EntityCollection, otherwise, it won't save those changes to the database.</param>
		Public Function GetMultiAccountCollectionViaEmployee__(ByVal forceFetch As Boolean) As AccountCollection
			Return GetMultiAccountCollectionViaEmployee__(forceFetch, _accountCollectionViaEmployee__.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves in a single call all objects through relations. The EntityCollection parameters will be cleared out before the actual
		''' fetch.Use GetMulti routines with the predicate parameter to limit the resultset.
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the EntityCollection, otherwise, it won't save those changes to the database.</param>
		''' <param name="entityFactoryToUse">The entity factory to use for collection elements. If left to Nothing, the default entityFactory for the collection will be used.</param>
		Public Overridable Function GetMultiAccountCollectionViaEmployee__(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As AccountCollection
			' The same fetch rules apply as for the other account sets. Only the relation name
			' passed below differs.
			If ( Not _alreadyFetchedAccountCollectionViaEmployee__ Or forceFetch Or _alwaysFetchAccountCollectionViaEmployee__) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' __LLBLGENPRO_USER_CODE_REGION_START GetMultiAccountCollectionViaEmployee__
				' __LLBLGENPRO_USER_CODE_REGION_END
				If MyBase.ParticipatesInTransaction AndAlso Not _accountCollectionViaEmployee__.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_accountCollectionViaEmployee__)
				End If
				' This uses the same alias rule: "EmployeeDepartmentEntity__" must match
				' GetRelationsForField.
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(EmployeeDepartmentFields.StrEmployeeDepartmentId, ComparisonOperator.Equal, Me.StrEmployeeDepartmentId, "EmployeeDepartmentEntity__"))
				_accountCollectionViaEmployee__.SuppressClearInGetMulti=Not forceFetch
				If entityFactoryToUse IsNot Nothing
					_accountCollectionViaEmployee__.EntityFactoryToUse = entityFactoryToUse
				End If

				_accountCollectionViaEmployee__.GetMulti(filter, GetRelationsForField("AccountCollectionViaEmployee__"))
				_accountCollectionViaEmployee__.SuppressClearInGetMulti=False
				_alreadyFetchedAccountCollectionViaEmployee__ = True
			End If
			return _accountCollectionViaEmployee__
		End Function

		''' <summary>Sets the collection parameters for the collection for 'AccountCollectionViaEmployee__'. These settings will be taken into account
		''' when the property AccountCollectionViaEmployee__ is requested or GetMultiAccountCollectionViaEmployee__ is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if clauses were specified.</param>
		Public Overridable Sub SetCollectionParametersAccountCollectionViaEmployee__(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' __LLBLGENPRO_USER_CODE_REGION_START SetCollectionParametersAccountCollectionViaEmployee__
			' __LLBLGENPRO_USER_CODE_REGION_END		
			Me._accountCollectionViaEmployee__.SortClauses=sortClauses
			Me._accountCollectionViaEmployee__.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary>Retrieves in a single call all objects through relations. The EntityCollection parameters will be cleared out before the actual
		''' fetch.Use GetMulti routines with the predicate parameter to limit the resultset.
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the EntityCollection, otherwise, it won't save those changes to the database.</param>
		Public Function GetMultiAccountCollectionViaEmployee___(ByVal forceFetch As Boolean) As AccountCollection
			Return GetMultiAccountCollectionViaEmployee___(forceFetch, _accountCollectionViaEmployee___.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves in a single call all objects through relations. The EntityCollection parameters will be cleared out before the actual
		''' fetch.Use GetMulti routines with the predicate parameter to limit the resultset.
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the EntityCollection, otherwise, it won't save those changes to the database.</param>
		''' <param name="entityFactoryToUse">The entity factory to use for collection elements. If left to Nothing, the default entityFactory for the collection will be used.</param>
		Public Overridable Function GetMultiAccountCollectionViaEmployee___(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As AccountCollection
			' This follows the same rules as the other account sets, over the salary account
			' relation.
			If ( Not _alreadyFetchedAccountCollectionViaEmployee___ Or forceFetch Or _alwaysFetchAccountCollectionViaEmployee___) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' __LLBLGENPRO_USER_CODE_REGION_START GetMultiAccountCollectionViaEmployee___
				' __LLBLGENPRO_USER_CODE_REGION_END
				If MyBase.ParticipatesInTransaction AndAlso Not _accountCollectionViaEmployee___.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_accountCollectionViaEmployee___)
				End If
				' This uses the same alias rule as the other sets.
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(EmployeeDepartmentFields.StrEmployeeDepartmentId, ComparisonOperator.Equal, Me.StrEmployeeDepartmentId, "EmployeeDepartmentEntity__"))
				_accountCollectionViaEmployee___.SuppressClearInGetMulti=Not forceFetch
				If entityFactoryToUse IsNot Nothing
					_accountCollectionViaEmployee___.EntityFactoryToUse = entityFactoryToUse
				End If

				_accountCollectionViaEmployee___.GetMulti(filter, GetRelationsForField("AccountCollectionViaEmployee___"))
				_accountCollectionViaEmployee___.SuppressClearInGetMulti=False
				_alreadyFetchedAccountCollectionViaEmployee___ = True
			End If
			return _accountCollectionViaEmployee___
		End Function

		''' <summary>Sets the collection parameters for the collection for 'AccountCollectionViaEmployee___'. These settings will be taken into account
		''' when the property AccountCollectionViaEmployee___ is requested or GetMultiAccountCollectionViaEmployee___ is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if clauses were specified.</param>
		Public Overridable Sub SetCollectionParametersAccountCollectionViaEmployee___(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' __LLBLGENPRO_USER_CODE_REGION_START SetCollectionParametersAccountCollectionViaEmployee___
			' __LLBLGENPRO_USER_CODE_REGION_END		
			Me._accountCollectionViaEmployee___.SortClauses=sortClauses
			Me._accountCollectionViaEmployee___.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary>Retrieves in a single call all objects through relations. The EntityCollection parameters will be cleared out before the actual
		''' fetch.Use GetMulti routines with the predicate parameter to limit the resultset.
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the EntityCollection, otherwise, it won't save those changes to the database.</param>
		Public Function GetMultiAccountCollectionViaEmployee_(ByVal forceFetch As Boolean) As AccountCollection
			Return GetMultiAccountCollectionViaEmployee_(forceFetch, _accountCollectionViaEmployee_.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves in a single call all objects through relations. The EntityCollection parameters will be cleared out before the actual
		''' fetch.Use GetMulti routines with the predicate parameter to limit the resultset.
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the EntityCollection, otherwise, it won't save those changes to the database.</param>
		''' <param name="entityFactoryToUse">The entity factory to use for collection elements. If left to Nothing, the default entityFactory for the collection will be used.</param>
		Public Overridable Function GetMultiAccountCollectionViaEmployee_(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As AccountCollection
			' This follows the same rules as the other account sets, over the leave allowance
			' account relation.
			If ( Not _alreadyFetchedAccountCollectionViaEmployee_ Or forceFetch Or _alwaysFetchAccountCollectionViaEmployee_) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' __LLBLGENPRO_USER_CODE_REGION_START GetMultiAccountCollectionViaEmployee_
				' __LLBLGENPRO_USER_CODE_REGION_END
				If MyBase.ParticipatesInTransaction AndAlso Not _accountCollectionViaEmployee_.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_accountCollectionViaEmployee_)
				End If
				' This uses the same alias rule as the other sets.
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(EmployeeDepartmentFields.StrEmployeeDepartmentId, ComparisonOperator.Equal, Me.StrEmployeeDepartmentId, "EmployeeDepartmentEntity__"))
				_accountCollectionViaEmployee_.SuppressClearInGetMulti=Not forceFetch
				If entityFactoryToUse IsNot Nothing
					_accountCollectionViaEmployee_.EntityFactoryToUse = entityFactoryToUse
				End If

				_accountCollectionViaEmployee_.GetMulti(filter, GetRelationsForField("AccountCollectionViaEmployee_"))
				_accountCollectionViaEmployee_.SuppressClearInGetMulti=False
				_alreadyFetchedAccountCollectionViaEmployee_ = True
			End If
			return _accountCollectionViaEmployee_
		End Function

		''' <summary>Sets the collection parameters for the collection for 'AccountCollectionViaEmployee_'. These settings will be taken into account
		''' when the property AccountCollectionViaEmployee_ is requested or GetMultiAccountCollectionViaEmployee_ is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if clauses were specified.</param>
		Public Overridable Sub SetCollectionParametersAccountCollectionViaEmployee_(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' __LLBLGENPRO_USER_CODE_REGION_START SetCollectionParametersAccountCollectionViaEmployee_
			' __LLBLGENPRO_USER_CODE_REGION_END		
			Me._accountCollectionViaEmployee_.SortClauses=sortClauses
			Me._accountCollectionViaEmployee_.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary>Retrieves in a single call all objects through relations. The EntityCollection parameters will be cleared out before the actual
		''' fetch.Use GetMulti routines with the predicate parameter to limit the resultset.
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the EntityCollection, otherwise, it won't save those changes to the database.</param>
		Public Function GetMultiAccountCollectionViaEmployee(ByVal forceFetch As Boolean) As AccountCollection
			Return GetMultiAccountCollectionViaEmployee(forceFetch, _accountCollectionViaEmployee.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves in a single call all objects through relations. The EntityCollection parameters will be cleared out before the actual
		''' fetch.Use GetMulti routines with the predicate parameter to limit the resultset.
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the EntityCollection, otherwise, it won't save those changes to the database.</param>
		''' <param name="entityFactoryToUse">The entity factory to use for collection elements. If left to Nothing, the default entityFactory for the collection will be used.</param>
		Public Overridable Function GetMultiAccountCollectionViaEmployee(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As AccountCollection
			' This follows the same rules as the other account sets, over the indemnity allowance
			' account relation.
			If ( Not _alreadyFetchedAccountCollectionViaEmployee Or forceFetch Or _alwaysFetchAccountCollectionViaEmployee) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' __LLBLGENPRO_USER_CODE_REGION_START GetMultiAccountCollectionViaEmployee
				' __LLBLGENPRO_USER_CODE_REGION_END
				If MyBase.ParticipatesInTransaction AndAlso Not _accountCollectionViaEmployee.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_accountCollectionViaEmployee)
				End If
				' This uses the same alias rule as the other sets.
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(EmployeeDepartmentFields.StrEmployeeDepartmentId, ComparisonOperator.Equal, Me.StrEmployeeDepartmentId, "EmployeeDepartmentEntity__"))
				_accountCollectionViaEmployee.SuppressClearInGetMulti=Not forceFetch
				If entityFactoryToUse IsNot Nothing
					_accountCollectionViaEmployee.EntityFactoryToUse = entityFactoryToUse
				End If

				_accountCollectionViaEmployee.GetMulti(filter, GetRelationsForField("AccountCollectionViaEmployee"))
				_accountCollectionViaEmployee.SuppressClearInGetMulti=False
				_alreadyFetchedAccountCollectionViaEmployee = True
			End If
			return _accountCollectionViaEmployee
		End Function

		''' <summary>Sets the collection parameters for the collection for 'AccountCollectionViaEmployee'. These settings will be taken into account
		''' when the property AccountCollectionViaEmployee is requested or GetMultiAccountCollectionViaEmployee is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if clauses were specified.</param>
		Public Overridable Sub SetCollectionParametersAccountCollectionViaEmployee(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' __LLBLGENPRO_USER_CODE_REGION_START SetCollectionParametersAccountCollectionViaEmployee
			' __LLBLGENPRO_USER_CODE_REGION_END		
			Me._accountCollectionViaEmployee.SortClauses=sortClauses
			Me._accountCollectionViaEmployee.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary>Retrieves in a single call all objects through relations. The EntityCollection parameters will be cleared out before the actual
		''' fetch.Use GetMulti routines with the predicate parameter to limit the resultset.
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the EntityCollection, otherwise, it won't save those changes to the database.</param>
		Public Function GetMultiEmployeeJobTitleCollectionViaEmployee(ByVal forceFetch As Boolean) As EmployeeJobTitleCollection
			Return GetMultiEmployeeJobTitleCollectionViaEmployee(forceFetch, _employeeJobTitleCollectionViaEmployee.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves in a single call all objects through relations. The EntityCollection parameters will be cleared out before the actual
		''' fetch.Use GetMulti routines with the predicate parameter to limit the resultset.
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the EntityCollection, otherwise, it won't save those changes to the database.</param>
		''' <param name="entityFactoryToUse">The entity factory to use for collection elements. If left to Nothing, the default entityFactory for the collection will be used.</param>
		Public Overridable Function GetMultiEmployeeJobTitleCollectionViaEmployee(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As EmployeeJobTitleCollection
			' This follows the same fetch rules as the account sets, with the job title relation
			' as the second hop.
			If ( Not _alreadyFetchedEmployeeJobTitleCollectionViaEmployee Or forceFetch Or _alwaysFetchEmployeeJobTitleCollectionViaEmployee) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' __LLBLGENPRO_USER_CODE_REGION_START GetMultiEmployeeJobTitleCollectionViaEmployee
				' __LLBLGENPRO_USER_CODE_REGION_END
				If MyBase.ParticipatesInTransaction AndAlso Not _employeeJobTitleCollectionViaEmployee.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_employeeJobTitleCollectionViaEmployee)
				End If
				' This uses the same alias rule as the other sets.
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(EmployeeDepartmentFields.StrEmployeeDepartmentId, ComparisonOperator.Equal, Me.StrEmployeeDepartmentId, "EmployeeDepartmentEntity__"))
				_employeeJobTitleCollectionViaEmployee.SuppressClearInGetMulti=Not forceFetch
				If entityFactoryToUse IsNot Nothing
					_employeeJobTitleCollectionViaEmployee.EntityFactoryToUse = entityFactoryToUse
				End If

				_employeeJobTitleCollectionViaEmployee.GetMulti(filter, GetRelationsForField("EmployeeJobTitleCollectionViaEmployee"))
				_employeeJobTitleCollectionViaEmployee.SuppressClearInGetMulti=False
				_alreadyFetchedEmployeeJobTitleCollectionViaEmployee = True
			End If
			return _employeeJobTitleCollectionViaEmployee
		End Function

		''' <summary>Sets the collection parameters for the collection for 'EmployeeJobTitleCollectionViaEmployee'. These settings will be taken into account
		''' when the property EmployeeJobTitleCollectionViaEmployee is requested or GetMultiEmployeeJobTitleCollectionViaEmployee is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if clauses were specified.</param>
		Public Overridable Sub SetCollectionParametersEmployeeJobTitleCollectionViaEmployee(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' __LLBLGENPRO_USER_CODE_REGION_START SetCollectionParametersEmployeeJobTitleCollectionViaEmployee
			' __LLBLGENPRO_USER_CODE_REGION_END		
			Me._employeeJobTitleCollectionViaEmployee.SortClauses=sortClauses
			Me._employeeJobTitleCollectionViaEmployee.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub


		''' <summary>Retrieves in a single call all objects through relations. The EntityCollection parameters will be cleared out before the actual
		''' fetch.Use GetMulti routines with the predicate parameter to limit the resultset.
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the EntityCollection, otherwise, it won't save those changes to the database.</param>
		Public Function GetMultiEmployeeNationalityCollectionViaEmployee(ByVal forceFetch As Boolean) As EmployeeNationalityCollection
			Return GetMultiEmployeeNationalityCollectionViaEmployee(forceFetch, _employeeNationalityCollectionViaEmployee.EntityFactoryToUse)
		End Function

		''' <summary>Retrieves in a single call all objects through relations. The EntityCollection parameters will be cleared out before the actual
		''' fetch.Use GetMulti routines with the predicate parameter to limit the resultset.
		''' </summary>
		''' <param name="forceFetch">if true, it will discard any changes currently in the EntityCollection, otherwise, it won't save those changes to the database.</param>
		''' <param name="entityFactoryToUse">The entity factory to use for collection elements. If left to Nothing, the default entityFactory for the collection will be used.</param>
		Public Overridable Function GetMultiEmployeeNationalityCollectionViaEmployee(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As EmployeeNationalityCollection
			' This follows the same fetch rules as the account sets, with the nationality relation
			' as the second hop.
			If ( Not _alreadyFetchedEmployeeNationalityCollectionViaEmployee Or forceFetch Or _alwaysFetchEmployeeNationalityCollectionViaEmployee) AndAlso Not Me.IsSerializing AndAlso Not Me.IsDeserializing AndAlso Not Me.InDesignMode Then
				' __LLBLGENPRO_USER_CODE_REGION_START GetMultiEmployeeNationalityCollectionViaEmployee
				' __LLBLGENPRO_USER_CODE_REGION_END
				If MyBase.ParticipatesInTransaction AndAlso Not _employeeNationalityCollectionViaEmployee.ParticipatesInTransaction Then
					MyBase.Transaction.Add(_employeeNationalityCollectionViaEmployee)
				End If
				' This uses the same alias rule as the other sets.
				Dim filter As IPredicateExpression = New PredicateExpression()
				filter.Add(New FieldCompareValuePredicate(EmployeeDepartmentFields.StrEmployeeDepartmentId, ComparisonOperator.Equal, Me.StrEmployeeDepartmentId, "EmployeeDepartmentEntity__"))
				_employeeNationalityCollectionViaEmployee.SuppressClearInGetMulti=Not forceFetch
				If entityFactoryToUse IsNot Nothing
					_employeeNationalityCollectionViaEmployee.EntityFactoryToUse = entityFactoryToUse
				End If

				_employeeNationalityCollectionViaEmployee.GetMulti(filter, GetRelationsForField("EmployeeNationalityCollectionViaEmployee"))
				_employeeNationalityCollectionViaEmployee.SuppressClearInGetMulti=False
				_alreadyFetchedEmployeeNationalityCollectionViaEmployee = True
			End If
			return _employeeNationalityCollectionViaEmployee
		End Function

		''' <summary>Sets the collection parameters for the collection for 'EmployeeNationalityCollectionViaEmployee'. These settings will be taken into account
		''' when the property EmployeeNationalityCollectionViaEmployee is requested or GetMultiEmployeeNationalityCollectionViaEmployee is called.</summary>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">The order by specifications for the sorting, if clauses were specified.</param>
		Public Overridable Sub SetCollectionParametersEmployeeNationalityCollectionViaEmployee(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
			' __LLBLGENPRO_USER_CODE_REGION_START SetCollectionParametersEmployeeNationalityCollectionViaEmployee
			' __LLBLGENPRO_USER_CODE_REGION_END		
			Me._employeeNationalityCollectionViaEmployee.SortClauses=sortClauses
			Me._employeeNationalityCollectionViaEmployee.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
		End Sub

#End Region

#Region "Custom Entity code"

		''' <summary> Adds the internals to the context, being the objects referenced by this object. This is used to form the complete object graph so these objects can participate
		''' in the context. </summary>
		Protected Overrides Sub AddInternalsToContext()
			' __LLBLGENPRO_USER_CODE_REGION_START AddInternalsToContextPreCall
			' __LLBLGENPRO_USER_CODE_REGION_END
			Me._employee.ActiveContext = MyBase.ActiveContext
			' Every member collection, including the m:n views, is moved into the same context as
			' this entity. That way, entities fetched into them later resolve through that
			' context.
			Me._accountCollectionViaEmployee____.ActiveContext = MyBase.ActiveContext
			Me._accountCollectionViaEmployee__.ActiveContext = MyBase.ActiveContext
			Me._accountCollectionViaEmployee___.ActiveContext = MyBase.ActiveContext
			Me._accountCollectionViaEmployee_.ActiveContext = MyBase.ActiveContext
			Me._accountCollectionViaEmployee.ActiveContext = MyBase.ActiveContext
			Me._employeeJobTitleCollectionViaEmployee.ActiveContext = MyBase.ActiveContext
			Me._employeeNationalityCollectionViaEmployee.ActiveContext = MyBase.ActiveContext
			' __LLBLGENPRO_USER_CODE_REGION_START AddInternalsToContextPostCall
			' __LLBLGENPRO_USER_CODE_REGION_END
		End Sub


		''' <summary>Saves the Entity to the persistent storage, so creates a new row there (if concurrency strategy is optimistic, no check is
		''' performed), resulting in an insert in the persistent storage.</summary>				
		''' <returns>True if the save succeeded, false otherwise.</returns>
		Protected Overrides Function InsertEntity() As Boolean
			' __LLBLGENPRO_USER_CODE_REGION_START InsertEntity
			' __LLBLGENPRO_USER_CODE_REGION_END	
			Dim dao As EmployeeDepartmentDAO = DirectCast(CreateDAOInstance(), EmployeeDepartmentDAO)
			' The insert runs inside the entity's current transaction, if it has one. The result
			' reports whether the DAO added the row.
			Return dao.AddNew(Me.Fields, MyBase.Transaction)
		End Function


		''' <summary>Updates the Entity to the persistent storage, so updates an existing row there, based on the primary key value (if concurrency strategy 
		''' is optimistic, no check is performed), resulting in an Update query.</summary>				
		''' <returns>True if the save succeeded, false otherwise.</returns>
		Protected Overrides Function UpdateEntity() As Boolean
			' The update is based on the key values currently in Fields, and it runs in the
			' entity's transaction.
			Dim dao As EmployeeDepartmentDAO = DirectCast(CreateDAOInstance(), EmployeeDepartmentDAO)
			' __LLBLGENPRO_USER_CODE_REGION_START UpdateEntity
			' __LLBLGENPRO_USER_CODE_REGION_END	
			Dim successful As Boolean = dao.UpdateExisting(Me.Fields, MyBase.Transaction)
			Return successful
		End Function

		''' <summary>Updates this entity in it's persistent storage, where primary key is equal to the primary key set in this instance and filter.</summary>				
		''' <param name="updateRestriction">extra filter to apply.</param>
		''' <returns>True if the update succeeded, false otherwise.</returns>
		''' <remarks>In general it is better to use the Update method with 1 parameter to update any objects in the database.</remarks>
		Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
			' updateRestriction is applied in addition to the key match. If the restriction rules
			' out the row, the update affects nothing.
			Dim dao As EmployeeDepartmentDAO = DirectCast(CreateDAOInstance(), EmployeeDepartmentDAO)			
			' __LLBLGENPRO_USER_CODE_REGION_START UpdateEntity2
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return dao.UpdateExisting(Me.Fields, MyBase.Transaction, updateRestriction)
		End Function

		''' <summary>Initializes a new instance of the <see cref="EmployeeDepartmentEntity"/> class.</summary>	
		Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
			' OnInitializing runs before any field or collection exists, so code hooked into it
			' must not touch them.
			OnInitializing()
			
			' The fields are created before InitClassMembers here. InitClassFetch does it the
			' other way round, and member setup must not rely on either order.
			Me.Fields = CreateFields()	
			' An empty instance starts as new, so its first save goes through InsertEntity.
			Me.IsNew = True

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty
			' __LLBLGENPRO_USER_CODE_REGION_END
			Me.Validator = validatorToUse
			' The validator is assigned before the member collections are built, so it is in place
			' when initialisation finishes.
			InitClassMembers()

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty_PostInitClassMembersCall
			' __LLBLGENPRO_USER_CODE_REGION_END
			OnInitialized()
		End Sub


        ''' <summary>Creates the fields object.</summary>
        Protected Overridable Function CreateFields() As IEntityFields
			' Every instance gets its own fields object, built for
			' EntityType.EmployeeDepartmentEntity.
			Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.EmployeeDepartmentEntity)
		End Function

		''' <summary>Creates the transaction object.</summary>
        Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
            Return new Transaction(levelOfIsolation, name)
        End Function

        ''' <summary>Creates the type default value provider.</summary>
        Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
            Return new TypeDefaultValue()
        End Function


		''' <summary>Gets the related entities of type 'multi' to this entity in a dictionary, ready to be
		''' processed by a convenience method.</summary>
		''' <returns>A dictionary with as Key the member name of the related entity collection, and as value an IEntityCollection reference to the related entities.</returns>
		Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
			' The keys are the member names from MemberNames. Each value is the live collection,
			' not a copy, and an unfetched set is returned empty as it stands, with no fetch
			' triggered.
			Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
			toReturn.Add("Employee", Me._employee)
			toReturn.Add("AccountCollectionViaEmployee____", Me._accountCollectionViaEmployee____)
			toReturn.Add("AccountCollectionViaEmployee__", Me._accountCollectionViaEmployee__)
			toReturn.Add("AccountCollectionViaEmployee___", Me._accountCollectionViaEmployee___)
			toReturn.Add("AccountCollectionViaEmployee_", Me._accountCollectionViaEmployee_)
			toReturn.Add("AccountCollectionViaEmployee", Me._accountCollectionViaEmployee)
			toReturn.Add("EmployeeJobTitleCollectionViaEmployee", Me._employeeJobTitleCollectionViaEmployee)
			toReturn.Add("EmployeeNationalityCollectionViaEmployee", Me._employeeNationalityCollectionViaEmployee)
			
			Return toReturn
		End Function

		''' <summary>Initializes a new instance of the <see cref="EmployeeDepartmentEntity"/> class.</summary>	
		''' <param name="strEmployeeDepartmentId">PK value for EmployeeDepartment which data should be fetched into this EmployeeDepartment object</param>
		''' <param name="validator">The custom validator object for this EmployeeDepartmentEntity</param>
		''' <param name="prefetchPathToUse">The prefetch path to use, overruling any potentially set default prefetch path for this entity. Specify Nothing to leave any default prefetch path in place. In that case a PrefetchPath with one prefetch path element is used of which the Memberfield is set to the targeted / related entity, for convenience.</param>
		Protected Overridable Sub InitClassFetch(ByVal strEmployeeDepartmentId As System.String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
			' Unlike InitClassEmpty, this path sets the validator and builds the member
			' collections before the fields. The collections then exist when a prefetch path fills
			' them during Fetch.
			OnInitializing()
			
			Me.Validator = validator		
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassFetch
			' __LLBLGENPRO_USER_CODE_REGION_END
			InitClassMembers()
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassFetch_PreInitFieldsCall
			' __LLBLGENPRO_USER_CODE_REGION_END
			Me.Fields = CreateFields()
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassFetch_PostInitFieldsCall
			' __LLBLGENPRO_USER_CODE_REGION_END
			Dim wasSuccesful As Boolean = Fetch(strEmployeeDepartmentId, prefetchPathToUse, Nothing, Nothing)
			' A key with no matching row leaves the entity new, still holding that key in field 2.
			' If the fetch throws, this line never runs.
			Me.IsNew = Not(wasSuccesful)

			' __LLBLGENPRO_USER_CODE_REGION_START InitClassFetch_PostInitCall
			' __LLBLGENPRO_USER_CODE_REGION_END
			OnInitialized()
		End Sub


		''' <summary>Initializes the class members</summary>
		Private Sub InitClassMembers()
			' __LLBLGENPRO_USER_CODE_REGION_START InitClassMembers
			' __LLBLGENPRO_USER_CODE_REGION_END
			_employee = New EmployeeCollection(New EmployeeEntityFactory())
			' Registering Me under "EmployeeDepartment" ties the collection to this entity.
			' Employees added to it are linked back to this department by that member name.
			_employee.SetContainingEntityInfo(Me, "EmployeeDepartment")
			_alwaysFetchEmployee = False
			_alreadyFetchedEmployee = False
			' The m:n sets get no containing-entity registration. Adding to them does not link
			' anything back to this department.
			_accountCollectionViaEmployee____ = New AccountCollection(New AccountEntityFactory())
			_alwaysFetchAccountCollectionViaEmployee____ = False
			_alreadyFetchedAccountCollectionViaEmployee____ = False
			_accountCollectionViaEmployee__ = New AccountCollection(New AccountEntityFactory())
			_alwaysFetchAccountCollectionViaEmployee__ = False
			_alreadyFetchedAccountCollectionViaEmployee__ = False
			_accountCollectionViaEmployee___ = New AccountCollection(New AccountEntityFactory())
			_alwaysFetchAccountCollectionViaEmployee___ = False
			_alreadyFetchedAccountCollectionViaEmployee___ = False
			_accountCollectionViaEmployee_ = New AccountCollection(New AccountEntityFactory())
			_alwaysFetchAccountCollectionViaEmployee_ = False
			_alreadyFetchedAccountCollectionViaEmployee_ = False
			_accountCollectionViaEmployee = New AccountCollection(New AccountEntityFactory())
			_alwaysFetchAccountCollectionViaEmployee = False
			_alreadyFetchedAccountCollectionViaEmployee = False
			_employeeJobTitleCollectionViaEmployee = New EmployeeJobTitleCollection(New EmployeeJobTitleEntityFactory())
			_alwaysFetchEmployeeJobTitleCollectionViaEmployee = False
			_alreadyFetchedEmployeeJobTitleCollectionViaEmployee = False
			_employeeNationalityCollectionViaEmployee = New EmployeeNationalityCollection(New EmployeeNationalityEntityFactory())
			_alwaysFetchEmployeeNationalityCollectionViaEmployee = False
			_alreadyFetchedEmployeeNationalityCollectionViaEmployee = False

			' This runs after every member exists and all flags are reset, so injected code sees a
			' fully initialised entity.
			PerformDependencyInjection()
			OnInitClassMembersComplete()
		End Sub
		
		''' <summary>Fetches the entity from the persistent storage. Will retrieve any entity and return it in the correct type. If prefetch elements were specified in the path for this type and more than one entity were found, the first entity of the same type as this
		''' instance will be returned, the other are fetched recursively.</summary>
		''' <param name="strEmployeeDepartmentId">PK value for EmployeeDepartment which data should be fetched into this EmployeeDepartment object</param>
		''' <param name="prefetchPathToUse">Prefetch path to use</param>
		''' <param name="contextToUse">Context instance to use, if there's no context it will be created.</param>
		''' <param name="excludedIncludedFields">Fields to exclude or include from the retrieval.</param>
		''' <returns>True if the fetch succeeded and an entity was retrieved, false if not.</returns>
		Private Function Fetch(ByVal strEmployeeDepartmentId As System.String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
			Try
				' OnFetch runs before the key is written, so a hook here still sees the previous
				' field values.
				Me.OnFetch()
				' __LLBLGENPRO_USER_CODE_REGION_START FetchBeforeCall
				' __LLBLGENPRO_USER_CODE_REGION_END
				Dim dao As IDao = CreateDAOInstance()
				' Index 2 is StrEmployeeDepartmentId, the same slot the property uses. The key is
				' written straight into the field so FetchExisting has the value to look up. If
				' the field order changes, this index must change with it.
				Me.Fields(2).ForcedCurrentValueWrite(strEmployeeDepartmentId)
				' Results, including prefetched sets, are loaded into Me. The prefetched sets
				' arrive through SetRelatedEntityProperty.
				dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
				' __LLBLGENPRO_USER_CODE_REGION_START AfterFetch
				' __LLBLGENPRO_USER_CODE_REGION_END
				Return (Me.Fields.State = EntityState.Fetched)
			Finally
				' OnFetchComplete runs even when the DAO throws, so fetch hooks stay paired.
				Me.OnFetchComplete()
			End Try
		End Function

		''' <summary>Creates a new instance of the DAO class for this entity</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			' __LLBLGENPRO_USER_CODE_REGION_START CreateDAOInstance
			' __LLBLGENPRO_USER_CODE_REGION_END
			Return DAOFactory.CreateEmployeeDepartmentDAO()
		End Function

		''' <summary>Creates a new instance of the factory related to this entity</summary>
		Protected Overrides Function CreateEntityFactory() As IEntityFactory
			' __LLBLGENPRO_USER_CODE_REGION_START CreateEntityFactory
			' __LLBLGENPRO_USER_CODE_REGION_END 
			Return New EmployeeDepartmentEntityFactory() 
		End Function


#Region "Class Property Declarations"
		''' <summary>Returns the relations object, used to specify relations to other entities when constructing queries, which is stateless, so a new instance is returned every time. The actual implementation of this code is located in
		''' the EmployeeDepartmentRelations class.</summary>
		Public Shared ReadOnly  Property Relations() As EmployeeDepartmentRelations
			Get
				' A new instance is returned on every read, so relations taken from it can be
				' aliased, as the prefetch properties do, without affecting other callers.
				Return new EmployeeDepartmentRelations()
			End Get
		End Property


		''' <summary>Gets the custom properties hashtable for this entity type. Contains as Key the name of the element in the ElementCustomPropertyValue enumeration, and as value a string value.</summary>
		Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
			Get
				' This returns the shared dictionary itself, so a change made through it is seen
				' by every instance.
				Return _customProperties
			End Get
		End Property


		''' <summary>Returns the prefetch path element which can be used to prefetch the entity graph specified with this path, related to EmployeeEntity</summary>
		Public Shared ReadOnly Property PrefetchPathEmployee() As IPrefetchPathElement
			Get
				' The first argument, EmployeeDepartmentEntity, is this entity's type value (see
				' LLBLGenProEntityTypeValue). The single relation is taken from
				' GetRelationsForField("Employee"), so the two must stay in step.
				Return new PrefetchPathElement(New EmployeeCollection(), CType(GetRelationsForField("Employee")(0), IEntityRelation), CInt(EntityType.EmployeeDepartmentEntity), CInt(EntityType.EmployeeEntity), 0, Nothing, Nothing, Nothing, "Employee", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
			End Get
		End Property


		''' <summary>Returns the prefetch path element which can be used to prefetch the entity graph specified with this path, related to AccountEntity</summary>
		Public Shared ReadOnly Property PrefetchPathAccountCollectionViaEmployee____() As IPrefetchPathElement
			Get
				' The colon puts two statements on one line: the relation is fetched, then
				' aliased. The "Employee_" end alias matches the intermediate alias in
				' GetRelationsForField, so the two relation sets join on the same Employee table.
				' This property builds a fresh element each time, and the alias change affects
				' only this relation instance.
				Dim relation As IEntityRelation = Relations.EmployeeEntityUsingStrEmployeeDepartmentId:relation.SetAliases(String.Empty, "Employee_")
				' The full two-hop relation set is passed as well, so the prefetch can reach the
				' accounts through Employee. The member name must match a case in
				' SetRelatedEntityProperty, or the fetched rows are dropped.
				Return new PrefetchPathElement(New AccountCollection(), relation, CInt(EntityType.EmployeeDepartmentEntity), CInt(EntityType.AccountEntity), 0, Nothing, Nothing, GetRelationsForField("AccountCollectionViaEmployee____"), "AccountCollectionViaEmployee____", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property


		''' <summary>Returns the prefetch path element which can be used to prefetch the entity graph specified with this path, related to AccountEntity</summary>
		Public Shared ReadOnly Property PrefetchPathAccountCollectionViaEmployee__() As IPrefetchPathElement
			Get
				' This has the same structure as the other account prefetch, over the loan account
				' relation.
				Dim relation As IEntityRelation = Relations.EmployeeEntityUsingStrEmployeeDepartmentId:relation.SetAliases(String.Empty, "Employee_")
				Return new PrefetchPathElement(New AccountCollection(), relation, CInt(EntityType.EmployeeDepartmentEntity), CInt(EntityType.AccountEntity), 0, Nothing, Nothing, GetRelationsForField("AccountCollectionViaEmployee__"), "AccountCollectionViaEmployee__", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property


		''' <summary>Returns the prefetch path element which can be used to prefetch the entity graph specified with this path, related to AccountEntity</summary>
		Public Shared ReadOnly Property PrefetchPathAccountCollectionViaEmployee___() As IPrefetchPathElement
			Get
				' This has the same structure as the other account prefetch, over the salary
				' account relation.
				Dim relation As IEntityRelation = Relations.EmployeeEntityUsingStrEmployeeDepartmentId:relation.SetAliases(String.Empty, "Employee_")
				Return new PrefetchPathElement(New AccountCollection(), relation, CInt(EntityType.EmployeeDepartmentEntity), CInt(EntityType.AccountEntity), 0, Nothing, Nothing, GetRelationsForField("AccountCollectionViaEmployee___"), "AccountCollectionViaEmployee___", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property


		''' <summary>Returns the prefetch path element which can be used to prefetch the entity graph specified with this path, related to AccountEntity</summary>
		Public Shared ReadOnly Property PrefetchPathAccountCollectionViaEmployee_() As IPrefetchPathElement
			Get
				' This has the same structure as the other account prefetch, over the leave
				' allowance account relation.
				Dim relation As IEntityRelation = Relations.EmployeeEntityUsingStrEmployeeDepartmentId:relation.SetAliases(String.Empty, "Employee_")
				Return new PrefetchPathElement(New AccountCollection(), relation, CInt(EntityType.EmployeeDepartmentEntity), CInt(EntityType.AccountEntity), 0, Nothing, Nothing, GetRelationsForField("AccountCollectionViaEmployee_"), "AccountCollectionViaEmployee_", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property


		''' <summary>Returns the prefetch path element which can be used to prefetch the entity graph specified with this path, related to AccountEntity</summary>
		Public Shared ReadOnly Property PrefetchPathAccountCollectionViaEmployee() As IPrefetchPathElement
			Get
				' This has the same structure as the other account prefetch, over the indemnity
				' allowance account relation.
				Dim relation As IEntityRelation = Relations.EmployeeEntityUsingStrEmployeeDepartmentId:relation.SetAliases(String.Empty, "Employee_")
				Return new PrefetchPathElement(New AccountCollection(), relation, CInt(EntityType.EmployeeDepartmentEntity), CInt(EntityType.AccountEntity), 0, Nothing, Nothing, GetRelationsForField("AccountCollectionViaEmployee"), "AccountCollectionViaEmployee", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property


		''' <summary>Returns the prefetch path element which can be used to prefetch the entity graph specified with this path, related to EmployeeJobTitleEntity</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeJobTitleCollectionViaEmployee() As IPrefetchPathElement
			Get
				' This has the same structure as the account prefetch paths, ending at the job
				' title relation.
				Dim relation As IEntityRelation = Relations.EmployeeEntityUsingStrEmployeeDepartmentId:relation.SetAliases(String.Empty, "Employee_")
				Return new PrefetchPathElement(New EmployeeJobTitleCollection(), relation, CInt(EntityType.EmployeeDepartmentEntity), CInt(EntityType.EmployeeJobTitleEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeJobTitleCollectionViaEmployee"), "EmployeeJobTitleCollectionViaEmployee", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property


		''' <summary>Returns the prefetch path element which can be used to prefetch the entity graph specified with this path, related to EmployeeNationalityEntity</summary>
		Public Shared ReadOnly Property PrefetchPathEmployeeNationalityCollectionViaEmployee() As IPrefetchPathElement
			Get
				' This has the same structure as the account prefetch paths, ending at the
				' nationality relation.
				Dim relation As IEntityRelation = Relations.EmployeeEntityUsingStrEmployeeDepartmentId:relation.SetAliases(String.Empty, "Employee_")
				Return new PrefetchPathElement(New EmployeeNationalityCollection(), relation, CInt(EntityType.EmployeeDepartmentEntity), CInt(EntityType.EmployeeNationalityEntity), 0, Nothing, Nothing, GetRelationsForField("EmployeeNationalityCollectionViaEmployee"), "EmployeeNationalityCollectionViaEmployee", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
			End Get
		End Property

		''' <summary>The LLBLGenProEntityName property, defined in IDaoEntity interface, representing the Entity this object is used for.</summary>
		<Browsable(False), XmlIgnoreAttribute()> _
		Public Overrides ReadOnly Property LLBLGenProEntityName() As String
			Get
				' The name must match the entity type used elsewhere, for example in CreateFields.
				Return "EmployeeDepartmentEntity"
			End Get
		End Property

		''' <summary>Gets the custom properties hashtable for this entity type. Contains as Key the name of the element in the ElementCustomPropertyValue enumeration, and as value a string value. Mirror of the static property available on the entity class.</summary>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
			Get
				' This returns the same shared dictionary as the static property, so it is not a
				' per-instance copy.
				Return CustomProperties
			End Get
		End Property


		''' <summary>Gets the custom properties hashtable for the fields. The key in the returned hashtable is the FieldIndex value of the field in the Fields collection. The value of hashtable item is yet another
		''' hashtable, containing custom properties on field level, with as key the name of the element in the ElementCustomPropertyValue enumeration, and as value a string value.</summary>
		Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return _fieldsCustomProperties
			End Get
		End Property

		''' <summary>Gets the custom properties hashtable for the fields. The key in the returned hashtable is the FieldIndex value of the field in the Fields collection. The value of hashtable item is yet another
		''' hashtable, containing custom properties on field level, with as key the name of the element in the ElementCustomPropertyValue enumeration, and as value a string value. Mirror of the static property available on the entity class.</summary>
		<XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
			Get
				Return FieldsCustomProperties
			End Get
		End Property


		''' <summary>Gets the value of field CntId (System.Int32).</summary>
		Public Overridable ReadOnly Property CntId() As System.Int32
			Get
				' There is no setter, so this value is only ever filled by a fetch.
				Return CInt(MyBase.GetValue(0, True))
			End Get
		End Property


		''' <summary>Gets / sets the value of field IntSort (System.Int32).</summary>
		Public Overridable Property IntSort() As System.Int32
			Get
				Return CInt(MyBase.GetValue(1, True))
			End Get
			Set(ByVal value As System.Int32)
				Me.SetValue(1, value, True)
			End Set
		End Property


		''' <summary>Gets / sets the value of field StrEmployeeDepartmentId (System.String).</summary>
		Public Overridable Property StrEmployeeDepartmentId() As System.String
			Get
				' This is the key that Fetch, Refetch and every m:n filter read. Changing it on a
				' fetched entity makes the next set fetch look up the new key.
				Return CStr(MyBase.GetValue(2, True))
			End Get
			Set(ByVal value As System.String)
				Me.SetValue(2, value, True)
			End Set
		End Property


		''' <summary>Gets / sets the value of field StrDescriptionEn (System.String).</summary>
		Public Overridable Property StrDescriptionEn() As System.String
			Get
				Return CStr(MyBase.GetValue(3, True))
			End Get
			Set(ByVal value As System.String)
				Me.SetValue(3, value, True)
			End Set
		End Property


		''' <summary>Gets / sets the value of field StrDescriptionAr (System.String).</summary>
		Public Overridable Property StrDescriptionAr() As System.String
			Get
				Return CStr(MyBase.GetValue(4, True))
			End Get
			Set(ByVal value As System.String)
				Me.SetValue(4, value, True)
			End Set
		End Property


		''' <summary>Gets / sets the value of field SintRecVer (System.Int16).</summary>
		Public Overridable Property SintRecVer() As System.Int16
			Get
				Return CShort(MyBase.GetValue(5, True))
			End Get
			Set(ByVal value As System.Int16)
				Me.SetValue(5, value, True)
			End Set
		End Property


		''' <summary>Gets / sets the value of field DtmDateEntered (System.DateTime).</summary>
		Public Overridable Property DtmDateEntered() As System.DateTime
			Get
				Return CDate(MyBase.GetValue(6, True))
			End Get
			Set(ByVal value As System.DateTime)
				Me.SetValue(6, value, True)
			End Set
		End Property


		''' <summary>Gets / sets the value of field StrUserName (System.String).</summary>
		Public Overridable Property StrUserName() As System.String
			Get
				Return CStr(MyBase.GetValue(7, True))
			End Get
			Set(ByVal value As System.String)
				Me.SetValue(7, value, True)
			End Set
		End Property


		''' <summary>Gets / sets the value of field StrTerminalName (System.String).</summary>
		Public Overridable Property StrTerminalName() As System.String
			Get
				Return CStr(MyBase.GetValue(8, True))
			End Get
			Set(ByVal value As System.String)
				Me.SetValue(8, value, True)
			End Set
		End Property


		''' <summary>Gets / sets the value of field StrVer (System.String).</summary>
		Public Overridable Property StrVer() As System.String
			Get
				Return CStr(MyBase.GetValue(9, True))
			End Get
			Set(ByVal value As System.String)
				Me.SetValue(9, value, True)
			End Set
		End Property

		''' <summary>Retrieves all related entities of type 'EmployeeEntity' using a relation of type '1:n'. If the related entities aren't fetched yet, they will be fetched when this property is called. If you want to avoid that, check the property AlreadyFetchedEmployee or use the GetMultiEmployee method instead.</summary>
		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1811")> _
		Public Overridable ReadOnly Property Employee() As EmployeeCollection
			Get
				' The first read fetches from the database. After that, reads return the cached
				' set until the flags say otherwise.
				Return GetMultiEmployee(false)
			End Get
		End Property

		''' <summary>Gets / sets a value indicating whether the related entities of type 'EmployeeEntity' are fetched each time the property Employee is read.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchEmployee() As Boolean
			Get
				return _alwaysFetchEmployee
			End Get
			Set
				_alwaysFetchEmployee = value
			End Set
		End Property


		''' <summary>Gets / sets a value indicating whether the related entities of type 'EmployeeEntity' were already fetched. Setting it to false clears the collection.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedEmployee() As Boolean
			Get
				return _alreadyFetchedEmployee
			End Get
			Set
				' The set is cleared only when the flag goes from True to False, so setting False
				' twice, or setting True, leaves the contents alone. After it is cleared, the next
				' property read fetches again.
				if _alreadyFetchedEmployee and not value AndAlso (_employee IsNot Nothing) then
					_employee.Clear()
				End If
				' Setting True without fetching makes later reads return the current contents,
				' even if empty, with no query.
				_alreadyFetchedEmployee = value
			End Set
		End Property

		''' <summary>Retrieves all related entities of type 'AccountEntity' using a relation of type 'm:n'. If the related entities aren't fetched yet, they will be fetched when this property is called. If you want to avoid that, check the property AlreadyFetchedAccountCollectionViaEmployee____ or use the GetMultiAccountCollectionViaEmployee____ method instead.</summary>
		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1811")> _
		Public Overridable ReadOnly Property AccountCollectionViaEmployee____() As AccountCollection
			Get
				' The first read runs the two-hop query through Employee. This also applies to the
				' other m:n properties below.
				Return GetMultiAccountCollectionViaEmployee____(false)
			End Get
		End Property

		''' <summary>Gets / sets a value indicating whether the related entities of type 'AccountEntity' are fetched each time the property AccountCollectionViaEmployee____ is read.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchAccountCollectionViaEmployee____() As Boolean
			Get
				return _alwaysFetchAccountCollectionViaEmployee____
			End Get
			Set
				_alwaysFetchAccountCollectionViaEmployee____ = value
			End Set
		End Property


		''' <summary>Gets / sets a value indicating whether the related entities of type 'AccountEntity' were already fetched. Setting it to false clears the collection.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedAccountCollectionViaEmployee____() As Boolean
			Get
				return _alreadyFetchedAccountCollectionViaEmployee____
			End Get
			Set
				' Clears only on a True-to-False change, as with AlreadyFetchedEmployee.
				if _alreadyFetchedAccountCollectionViaEmployee____ and not value AndAlso (_accountCollectionViaEmployee____ IsNot Nothing) then
					_accountCollectionViaEmployee____.Clear()
				End If
				_alreadyFetchedAccountCollectionViaEmployee____ = value
			End Set
		End Property

		''' <summary>Retrieves all related entities of type 'AccountEntity' using a relation of type 'm:n'. If the related entities aren't fetched yet, they will be fetched when this property is called. If you want to avoid that, check the property AlreadyFetchedAccountCollectionViaEmployee__ or use the GetMultiAccountCollectionViaEmployee__ method instead.</summary>
		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1811")> _
		Public Overridable ReadOnly Property AccountCollectionViaEmployee__() As AccountCollection
			Get
				Return GetMultiAccountCollectionViaEmployee__(false)
			End Get
		End Property

		''' <summary>Gets / sets a value indicating whether the related entities of type 'AccountEntity' are fetched each time the property AccountCollectionViaEmployee__ is read.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchAccountCollectionViaEmployee__() As Boolean
			Get
				return _alwaysFetchAccountCollectionViaEmployee__
			End Get
			Set
				_alwaysFetchAccountCollectionViaEmployee__ = value
			End Set
		End Property


		''' <summary>Gets / sets a value indicating whether the related entities of type 'AccountEntity' were already fetched. Setting it to false clears the collection.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedAccountCollectionViaEmployee__() As Boolean
			Get
				return _alreadyFetchedAccountCollectionViaEmployee__
			End Get
			Set
				if _alreadyFetchedAccountCollectionViaEmployee__ and not value AndAlso (_accountCollectionViaEmployee__ IsNot Nothing) then
					_accountCollectionViaEmployee__.Clear()
				End If
				_alreadyFetchedAccountCollectionViaEmployee__ = value
			End Set
		End Property

		''' <summary>Retrieves all related entities of type 'AccountEntity' using a relation of type 'm:n'. If the related entities aren't fetched yet, they will be fetched when this property is called. If you want to avoid that, check the property AlreadyFetchedAccountCollectionViaEmployee___ or use the GetMultiAccountCollectionViaEmployee___ method instead.</summary>
		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1811")> _
		Public Overridable ReadOnly Property AccountCollectionViaEmployee___() As AccountCollection
			Get
				Return GetMultiAccountCollectionViaEmployee___(false)
			End Get
		End Property

		''' <summary>Gets / sets a value indicating whether the related entities of type 'AccountEntity' are fetched each time the property AccountCollectionViaEmployee___ is read.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchAccountCollectionViaEmployee___() As Boolean
			Get
				return _alwaysFetchAccountCollectionViaEmployee___
			End Get
			Set
				_alwaysFetchAccountCollectionViaEmployee___ = value
			End Set
		End Property


		''' <summary>Gets / sets a value indicating whether the related entities of type 'AccountEntity' were already fetched. Setting it to false clears the collection.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedAccountCollectionViaEmployee___() As Boolean
			Get
				return _alreadyFetchedAccountCollectionViaEmployee___
			End Get
			Set
				if _alreadyFetchedAccountCollectionViaEmployee___ and not value AndAlso (_accountCollectionViaEmployee___ IsNot Nothing) then
					_accountCollectionViaEmployee___.Clear()
				End If
				_alreadyFetchedAccountCollectionViaEmployee___ = value
			End Set
		End Property

		''' <summary>Retrieves all related entities of type 'AccountEntity' using a relation of type 'm:n'. If the related entities aren't fetched yet, they will be fetched when this property is called. If you want to avoid that, check the property AlreadyFetchedAccountCollectionViaEmployee_ or use the GetMultiAccountCollectionViaEmployee_ method instead.</summary>
		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1811")> _
		Public Overridable ReadOnly Property AccountCollectionViaEmployee_() As AccountCollection
			Get
				Return GetMultiAccountCollectionViaEmployee_(false)
			End Get
		End Property

		''' <summary>Gets / sets a value indicating whether the related entities of type 'AccountEntity' are fetched each time the property AccountCollectionViaEmployee_ is read.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchAccountCollectionViaEmployee_() As Boolean
			Get
				return _alwaysFetchAccountCollectionViaEmployee_
			End Get
			Set
				_alwaysFetchAccountCollectionViaEmployee_ = value
			End Set
		End Property


		''' <summary>Gets / sets a value indicating whether the related entities of type 'AccountEntity' were already fetched. Setting it to false clears the collection.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedAccountCollectionViaEmployee_() As Boolean
			Get
				return _alreadyFetchedAccountCollectionViaEmployee_
			End Get
			Set
				if _alreadyFetchedAccountCollectionViaEmployee_ and not value AndAlso (_accountCollectionViaEmployee_ IsNot Nothing) then
					_accountCollectionViaEmployee_.Clear()
				End If
				_alreadyFetchedAccountCollectionViaEmployee_ = value
			End Set
		End Property

		''' <summary>Retrieves all related entities of type 'AccountEntity' using a relation of type 'm:n'. If the related entities aren't fetched yet, they will be fetched when this property is called. If you want to avoid that, check the property AlreadyFetchedAccountCollectionViaEmployee or use the GetMultiAccountCollectionViaEmployee method instead.</summary>
		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1811")> _
		Public Overridable ReadOnly Property AccountCollectionViaEmployee() As AccountCollection
			Get
				Return GetMultiAccountCollectionViaEmployee(false)
			End Get
		End Property

		''' <summary>Gets / sets a value indicating whether the related entities of type 'AccountEntity' are fetched each time the property AccountCollectionViaEmployee is read.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchAccountCollectionViaEmployee() As Boolean
			Get
				return _alwaysFetchAccountCollectionViaEmployee
			End Get
			Set
				_alwaysFetchAccountCollectionViaEmployee = value
			End Set
		End Property


		''' <summary>Gets / sets a value indicating whether the related entities of type 'AccountEntity' were already fetched. Setting it to false clears the collection.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedAccountCollectionViaEmployee() As Boolean
			Get
				return _alreadyFetchedAccountCollectionViaEmployee
			End Get
			Set
				if _alreadyFetchedAccountCollectionViaEmployee and not value AndAlso (_accountCollectionViaEmployee IsNot Nothing) then
					_accountCollectionViaEmployee.Clear()
				End If
				_alreadyFetchedAccountCollectionViaEmployee = value
			End Set
		End Property

		''' <summary>Retrieves all related entities of type 'EmployeeJobTitleEntity' using a relation of type 'm:n'. If the related entities aren't fetched yet, they will be fetched when this property is called. If you want to avoid that, check the property AlreadyFetchedEmployeeJobTitleCollectionViaEmployee or use the GetMultiEmployeeJobTitleCollectionViaEmployee method instead.</summary>
		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1811")> _
		Public Overridable ReadOnly Property EmployeeJobTitleCollectionViaEmployee() As EmployeeJobTitleCollection
			Get
				Return GetMultiEmployeeJobTitleCollectionViaEmployee(false)
			End Get
		End Property

		''' <summary>Gets / sets a value indicating whether the related entities of type 'EmployeeJobTitleEntity' are fetched each time the property EmployeeJobTitleCollectionViaEmployee is read.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchEmployeeJobTitleCollectionViaEmployee() As Boolean
			Get
				return _alwaysFetchEmployeeJobTitleCollectionViaEmployee
			End Get
			Set
				_alwaysFetchEmployeeJobTitleCollectionViaEmployee = value
			End Set
		End Property


		''' <summary>Gets / sets a value indicating whether the related entities of type 'EmployeeJobTitleEntity' were already fetched. Setting it to false clears the collection.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeeJobTitleCollectionViaEmployee() As Boolean
			Get
				return _alreadyFetchedEmployeeJobTitleCollectionViaEmployee
			End Get
			Set
				if _alreadyFetchedEmployeeJobTitleCollectionViaEmployee and not value AndAlso (_employeeJobTitleCollectionViaEmployee IsNot Nothing) then
					_employeeJobTitleCollectionViaEmployee.Clear()
				End If
				_alreadyFetchedEmployeeJobTitleCollectionViaEmployee = value
			End Set
		End Property

		''' <summary>Retrieves all related entities of type 'EmployeeNationalityEntity' using a relation of type 'm:n'. If the related entities aren't fetched yet, they will be fetched when this property is called. If you want to avoid that, check the property AlreadyFetchedEmployeeNationalityCollectionViaEmployee or use the GetMultiEmployeeNationalityCollectionViaEmployee method instead.</summary>
		<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1811")> _
		Public Overridable ReadOnly Property EmployeeNationalityCollectionViaEmployee() As EmployeeNationalityCollection
			Get
				Return GetMultiEmployeeNationalityCollectionViaEmployee(false)
			End Get
		End Property

		''' <summary>Gets / sets a value indicating whether the related entities of type 'EmployeeNationalityEntity' are fetched each time the property EmployeeNationalityCollectionViaEmployee is read.</summary>
		<Browsable(False)> _
		Public Property AlwaysFetchEmployeeNationalityCollectionViaEmployee() As Boolean
			Get
				return _alwaysFetchEmployeeNationalityCollectionViaEmployee
			End Get
			Set
				_alwaysFetchEmployeeNationalityCollectionViaEmployee = value
			End Set
		End Property


		''' <summary>Gets / sets a value indicating whether the related entities of type 'EmployeeNationalityEntity' were already fetched. Setting it to false clears the collection.</summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeeNationalityCollectionViaEmployee() As Boolean
			Get
				return _alreadyFetchedEmployeeNationalityCollectionViaEmployee
			End Get
			Set
				if _alreadyFetchedEmployeeNationalityCollectionViaEmployee and not value AndAlso (_employeeNationalityCollectionViaEmployee IsNot Nothing) then
					_employeeNationalityCollectionViaEmployee.Clear()
				End If
				_alreadyFetchedEmployeeNationalityCollectionViaEmployee = value
			End Set
		End Property

		''' <summary>Returns the inheritance hierarchy type of this entity.</summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				' None means this entity is not in an inheritance hierarchy. Fetches never need to
				' resolve a subtype.
				return InheritanceHierarchyType.None
			End Get
		End Property


		''' <summary>Gets a value indicating whether this entity instance is a subtype of another entity.</summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property


		''' <summary>Returns the value of the entity type of this concrete entity instance.</summary>
		''' <returns>value of the entity type</returns>
		<Browsable(False), XmlIgnore()> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' This value, EmployeeDepartmentEntity, is the one passed as the first argument to
				' every prefetch path element above. The two must stay equal.
				Return CInt(EntityType.EmployeeDepartmentEntity)
			End Get
		End Property

#End Region

#End Region

#End Region

		''' <summary>All names of fields mapped onto a relation. Usable for in-memory filtering</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' The constructor is private, so this class is never instantiated. It only carries the
			''' member name strings that SetRelatedEntityProperty, GetRelationsForField and
			''' GetRelatedData switch on.
			''' </summary>
			Private Sub New()
			End Sub
			''' <summary>Member name Employee</summary>
			Public Shared ReadOnly Employee As String = "Employee"
			''' <summary>Member name AccountCollectionViaEmployee____</summary>
			Public Shared ReadOnly AccountCollectionViaEmployee____ As String = "AccountCollectionViaEmployee____"
			''' <summary>Member name AccountCollectionViaEmployee__</summary>
			Public Shared ReadOnly AccountCollectionViaEmployee__ As String = "AccountCollectionViaEmployee__"
			''' <summary>Member name AccountCollectionViaEmployee___</summary>
			Public Shared ReadOnly AccountCollectionViaEmployee___ As String = "AccountCollectionViaEmployee___"
			''' <summary>Member name AccountCollectionViaEmployee_</summary>
			Public Shared ReadOnly AccountCollectionViaEmployee_ As String = "AccountCollectionViaEmployee_"
			''' <summary>Member name AccountCollectionViaEmployee</summary>
			Public Shared ReadOnly AccountCollectionViaEmployee As String = "AccountCollectionViaEmployee"
			''' <summary>Member name EmployeeJobTitleCollectionViaEmployee</summary>
			Public Shared ReadOnly EmployeeJobTitleCollectionViaEmployee As String = "EmployeeJobTitleCollectionViaEmployee"
			''' <summary>Member name EmployeeNationalityCollectionViaEmployee</summary>
			Public Shared ReadOnly EmployeeNationalityCollectionViaEmployee As String = "EmployeeNationalityCollectionViaEmployee"
		End Class

	End Class
End Namespace
