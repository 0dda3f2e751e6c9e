Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses


Namespace EntityClasses

    ''' <summary>
    '''     Base class for the BenefitTypeEntity class which is an entity class. Contains all logic and data the entity class has to contain.
    ''' </summary>
    <Serializable()> _
    Public MustInherit Class BenefitTypeEntityBase
        Inherits CommonEntityBase


        Private WithEvents _employeeBenefitsCalculation As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeBenefitsCalculationCollection

        Private _alwaysFetchEmployeeBenefitsCalculation As Boolean
        Private _alreadyFetchedEmployeeBenefitsCalculation As Boolean

        Private WithEvents _currencyCollectionViaEmployeeBenefitsCalculation As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection

        Private _alwaysFetchCurrencyCollectionViaEmployeeBenefitsCalculation As Boolean
        Private _alreadyFetchedCurrencyCollectionViaEmployeeBenefitsCalculation As Boolean

        Private WithEvents _employeeCollectionViaEmployeeBenefitsCalculation As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection

        Private _alwaysFetchEmployeeCollectionViaEmployeeBenefitsCalculation As Boolean
        Private _alreadyFetchedEmployeeCollectionViaEmployeeBenefitsCalculation As Boolean

        ''' <summary>
        ''' Runs once before any shared member is used, so CustomProperties and
        ''' FieldsCustomProperties never return Nothing.
        ''' </summary>
        Shared Sub New()
            SetupCustomPropertyHashtables()
        End Sub

        ''' <summary> The custom properties for this entity type.</summary>
        Private Shared _customProperties As Dictionary(Of String, String)

        ''' <summary> The custom properties for the fields of this entity type.</summary>
        Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

        ''' <summary>Initializes a new instance of the <see cref="BenefitTypeEntityBase"/> class.</summary>
        Public Sub New()
            InitClassEmpty(Nothing)
        End Sub

        ''' <summary>Initializes a new instance of the <see cref="BenefitTypeEntityBase"/> class.</summary>
        ''' <param name="intBenefitTypeId">PK value for BenefitType which data should be fetched into this BenefitType object</param>
        Public Sub New(ByVal intBenefitTypeId As Integer)
            ' Fetches at once. If no row has this ID, the object is created as a new entity and no
            ' exception is thrown.
            InitClassFetch(intBenefitTypeId, Nothing, Nothing)
        End Sub

        ''' <summary>Initializes a new instance of the <see cref="BenefitTypeEntityBase"/> class.</summary>
        ''' <param name="intBenefitTypeId">PK value for BenefitType which data should be fetched into this BenefitType object</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
        Public Sub New(ByVal intBenefitTypeId As Integer, ByVal prefetchPathToUse As IPrefetchPath)
            InitClassFetch(intBenefitTypeId, Nothing, prefetchPathToUse)
        End Sub

        ''' <summary>Initializes a new instance of the <see cref="BenefitTypeEntityBase"/> class.</summary>
        ''' <param name="intBenefitTypeId">PK value for BenefitType which data should be fetched into this BenefitType object</param>
        ''' <param name="validator">The custom validator object for this BenefitTypeEntity</param>
        Public Sub New(ByVal intBenefitTypeId As Integer, ByVal validator As IValidator)
            InitClassFetch(intBenefitTypeId, validator, Nothing)
        End Sub

        ''' <summary>Protected constructor for deserialization.</summary>
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)

            ' Reads the keys written by GetObjectData; a stored Nothing comes back as Nothing.
            _employeeBenefitsCalculation = CType(info.GetValue("_employeeBenefitsCalculation", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeBenefitsCalculationCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeBenefitsCalculationCollection)
            _alwaysFetchEmployeeBenefitsCalculation = info.GetBoolean("_alwaysFetchEmployeeBenefitsCalculation")
            _alreadyFetchedEmployeeBenefitsCalculation = info.GetBoolean("_alreadyFetchedEmployeeBenefitsCalculation")

            _currencyCollectionViaEmployeeBenefitsCalculation = CType(info.GetValue("_currencyCollectionViaEmployeeBenefitsCalculation", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection)
            _alwaysFetchCurrencyCollectionViaEmployeeBenefitsCalculation = info.GetBoolean("_alwaysFetchCurrencyCollectionViaEmployeeBenefitsCalculation")
            _alreadyFetchedCurrencyCollectionViaEmployeeBenefitsCalculation = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaEmployeeBenefitsCalculation")

            _employeeCollectionViaEmployeeBenefitsCalculation = CType(info.GetValue("_employeeCollectionViaEmployeeBenefitsCalculation", GetType(LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection)), LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection)
            _alwaysFetchEmployeeCollectionViaEmployeeBenefitsCalculation = info.GetBoolean("_alwaysFetchEmployeeCollectionViaEmployeeBenefitsCalculation")
            _alreadyFetchedEmployeeCollectionViaEmployeeBenefitsCalculation = info.GetBoolean("_alreadyFetchedEmployeeCollectionViaEmployeeBenefitsCalculation")

            ' Runs only after all members are restored, hooking the restored fields back to the
            ' field and persistence info providers.
            Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())

        End Sub

        ''' <summary>Performs the desync setup when an FK field has been changed.</summary>
        Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
            Dim fieldIndexToUse As BenefitTypeFieldIndex = CType(fieldIndex, BenefitTypeFieldIndex)
            MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
        End Sub

        ''' <summary>Returns a new instance of the InheritanceInfoProviderSingleton class.</summary>
        ''' <returns>Instance of the InheritanceInfoProviderSingleton class.</returns>
        Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
            Return InheritanceInfoProviderSingleton.GetInstance()
        End Function

        ''' <summary>Posts the read xml fixups, which are done after reading an xml file or string</summary>
        Protected Overrides Sub PostReadXmlFixups()
            ' After reading XML, a collection counts as fetched only if it has items. An empty one
            ' stays unfetched, so the first read still queries the database. A filled one keeps
            ' its XML contents.
            _alreadyFetchedEmployeeBenefitsCalculation = (Me._employeeBenefitsCalculation.Count > 0)
            _alreadyFetchedCurrencyCollectionViaEmployeeBenefitsCalculation = (Me._currencyCollectionViaEmployeeBenefitsCalculation.Count > 0)
            _alreadyFetchedEmployeeCollectionViaEmployeeBenefitsCalculation = (Me._employeeCollectionViaEmployeeBenefitsCalculation.Count > 0)
        End Sub

        ''' <summary>Gets the relation objects which represent the relation the fieldName specified is mapped on.</summary>
        ''' <returns>RelationCollection with relation object(s) which represent the relation the field is mapped on</returns>
        Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
            Return GetRelationsForField(fieldName)
        End Function

        ''' <summary>Gets the relation objects which represent the relation the fieldName specified is mapped on.</summary>
        ''' <returns>RelationCollection with relation object(s) which represent the relation the field is mapped on</returns>
        Public Overloads Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
            Dim toReturn As RelationCollection = New RelationCollection()
            Select Case fieldName
                Case "EmployeeBenefitsCalculation"
                    toReturn.Add(Relations.EmployeeBenefitsCalculationEntityUsingIntBenefitTypeId)

                Case "CurrencyCollectionViaEmployeeBenefitsCalculation"
                    ' Join chain for the m:n member. BenefitType (alias "BenefitTypeEntity__")
                    ' joins EmployeeBenefitsCalculation (alias "EmployeeBenefitsCalculation_"),
                    ' and that alias then joins Currency with an empty alias, so Currency is the
                    ' unaliased entity the query returns. The intermediate alias must be identical
                    ' in both relations, or the second join would not attach to the first.
                    toReturn.Add(Relations.EmployeeBenefitsCalculationEntityUsingIntBenefitTypeId, "BenefitTypeEntity__", "EmployeeBenefitsCalculation_", JoinHint.None)
                    toReturn.Add(EmployeeBenefitsCalculationEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "EmployeeBenefitsCalculation_", String.Empty, JoinHint.None)

                Case "EmployeeCollectionViaEmployeeBenefitsCalculation"
                    ' Same two-step chain as for currencies, ending at Employee instead.
                    toReturn.Add(Relations.EmployeeBenefitsCalculationEntityUsingIntBenefitTypeId, "BenefitTypeEntity__", "EmployeeBenefitsCalculation_", JoinHint.None)
                    toReturn.Add(EmployeeBenefitsCalculationEntityBase.Relations.EmployeeEntityUsingStrEmployeeId, "EmployeeBenefitsCalculation_", String.Empty, JoinHint.None)

                ' An unknown field name returns an empty collection instead of throwing.
                Case Else
            End Select
            Return toReturn
        End Function


        ''' <summary>
        '''     Adds the entity's related data to the serialization info, so it can be persisted.
        '''     Related collections of an entity marked for deletion are saved without content.
        ''' </summary>
        ''' <param name="info">The SerializationInfo object where the entity data has to be saved</param>
        ''' <param name="context">Streaming context.</param>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            Dim entityToSave As IEntity = Nothing
            Dim entityCollectionToSave As IEntityCollection = Nothing

            entityCollectionToSave = Nothing
            ' An entity marked for deletion writes Nothing for each related collection. A copy
            ' deserialized from it therefore gets Nothing in these fields, not empty collections.
            If Not MyBase.MarkedForDeletion Then
                entityCollectionToSave = Me._employeeBenefitsCalculation
            End If
            ' These key names must match the ones read back in the deserialization constructor.
            ' Renaming a key on one side only breaks reading data written by the other.
            info.AddValue("_employeeBenefitsCalculation", entityCollectionToSave)
            info.AddValue("_alwaysFetchEmployeeBenefitsCalculation", _alwaysFetchEmployeeBenefitsCalculation)
            info.AddValue("_alreadyFetchedEmployeeBenefitsCalculation", _alreadyFetchedEmployeeBenefitsCalculation)
            entityCollectionToSave = Nothing
            If Not MyBase.MarkedForDeletion Then
                entityCollectionToSave = Me._currencyCollectionViaEmployeeBenefitsCalculation
            End If
            info.AddValue("_currencyCollectionViaEmployeeBenefitsCalculation", entityCollectionToSave)
            info.AddValue("_alwaysFetchCurrencyCollectionViaEmployeeBenefitsCalculation", _alwaysFetchCurrencyCollectionViaEmployeeBenefitsCalculation)
            info.AddValue("_alreadyFetchedCurrencyCollectionViaEmployeeBenefitsCalculation", _alreadyFetchedCurrencyCollectionViaEmployeeBenefitsCalculation)
            entityCollectionToSave = Nothing
            If Not MyBase.MarkedForDeletion Then
                entityCollectionToSave = Me._employeeCollectionViaEmployeeBenefitsCalculation
            End If
            info.AddValue("_employeeCollectionViaEmployeeBenefitsCalculation", entityCollectionToSave)
            info.AddValue("_alwaysFetchEmployeeCollectionViaEmployeeBenefitsCalculation", _alwaysFetchEmployeeCollectionViaEmployeeBenefitsCalculation)
            info.AddValue("_alreadyFetchedEmployeeCollectionViaEmployeeBenefitsCalculation", _alreadyFetchedEmployeeCollectionViaEmployeeBenefitsCalculation)

            MyBase.GetObjectData(info, context)
        End Sub

        ''' <summary>Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.</summary>
        ''' <remarks>Used by prefetch path logic.</remarks>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
            Select Case propertyName
                Case "EmployeeBenefitsCalculation"
                    ' The flag is set even when entity is Nothing. A prefetch that found no rows
                    ' still marks the member as loaded, so a later read does not query again.
                    _alreadyFetchedEmployeeBenefitsCalculation = True
                    If Not entity Is Nothing Then
                        ' The fetched flag is set before this call on purpose. The property getter
                        ' goes through GetMultiEmployeeBenefitsCalculation(False), and with the
                        ' flag already True it returns the collection without querying. Prefetched
                        ' rows are therefore added, and no lazy load starts in the middle of the
                        ' prefetch.
                        Me.EmployeeBenefitsCalculation.Add(CType(entity, EmployeeBenefitsCalculationEntity))
                    End If
                Case "CurrencyCollectionViaEmployeeBenefitsCalculation"
                    _alreadyFetchedCurrencyCollectionViaEmployeeBenefitsCalculation = True
                    If Not entity Is Nothing Then
                        Me.CurrencyCollectionViaEmployeeBenefitsCalculation.Add(CType(entity, CurrencyEntity))
                    End If
                Case "EmployeeCollectionViaEmployeeBenefitsCalculation"
                    _alreadyFetchedEmployeeCollectionViaEmployeeBenefitsCalculation = True
                    If Not entity Is Nothing Then
                        Me.EmployeeCollectionViaEmployeeBenefitsCalculation.Add(CType(entity, EmployeeEntity))
                    End If
            End Select

        End Sub

        ''' <summary>Sets the related entity property to the entity specified.</summary>
        ''' <remarks>Used by set related in SetRelatedEntity()</remarks>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
            Select Case fieldName
                Case "EmployeeBenefitsCalculation"
                    ' Only the 1:n member can be set this way. Any other name, including the two
                    ' m:n members, is ignored.
                    Me._employeeBenefitsCalculation.Add(CType(relatedEntity, EmployeeBenefitsCalculationEntity))

                Case Else
            End Select

        End Sub

        ''' <summary>Unsets the related entity property to the entity specified.</summary>
        ''' <remarks>Used by unset related in RemoveRelatedEntity()</remarks>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
            Select Case fieldName
                Case "EmployeeBenefitsCalculation"
                    ' Only the 1:n member is handled; any other name leaves the collections
                    ' untouched.
                    MyBase.PerformRelatedEntityRemoval(Me._employeeBenefitsCalculation, relatedEntity, signalRelatedEntityManyToOne)

                Case Else
            End Select

        End Sub

        ''' <summary>Gets a list of all entities this entity instance depends on (via 1:1 or 1:n).</summary>
        ''' <remarks>Used by DataAccessAdapter.SaveEntity() and derived classes</remarks>
        Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
            ' BenefitType has no m:1 or 1:1 relation, so no other entity has to be saved before
            ' it.
            Dim toReturn As List(Of IEntity) = New List(Of IEntity)()

            Return toReturn
        End Function

        ''' <summary>Gets a list of all entity objects which depend on this entity instance (via 1:1 or m:1).</summary>
        ''' <remarks>Used by DataAccessAdapter.SaveEntity() and derived classes</remarks>
        Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
            ' No entity on a 1:1 or m:1 side depends on this one, so the list is always empty.
            Dim toReturn As List(Of IEntity) = New List(Of IEntity)()

            Return toReturn
        End Function

        ''' <summary>Collects all the EntityCollections in a list which have a 1:n relation to this entity (as the 1 side)</summary>
        ''' <remarks>Used by DataAccessAdapter.SaveEntity() and derived classes</remarks>
        Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
            Dim toReturn As List(Of IEntityCollection) = New List(Of IEntityCollection)()
            ' Only the 1:n calculations take part in recursive saves. The currency and employee
            ' collections are left out, so recursive saves never write them through this entity.
            toReturn.Add(Me._employeeBenefitsCalculation)
            Return toReturn
        End Function

        ''' <summary> Fetches the contents of this entity from the persistent storage using the primary key.</summary>
        ''' <param name="intBenefitTypeId">PK value for BenefitType which data should be fetched into this BenefitType object</param>
        ''' <returns>True if succeeded, false otherwise</returns>
        Public Function FetchUsingPK(ByVal intBenefitTypeId As Integer) As Boolean
            Return FetchUsingPK(intBenefitTypeId, Nothing, Nothing, Nothing)
        End Function
        ''' <summary> Fetches the contents of this entity from the persistent storage using the primary key.</summary>
        ''' <param name="intBenefitTypeId">PK value for BenefitType which data should be fetched into this BenefitType object</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
        ''' <returns>True if succeeded, false otherwise</returns>
        Public Function FetchUsingPK(ByVal intBenefitTypeId As Integer, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Return FetchUsingPK(intBenefitTypeId, prefetchPathToUse, Nothing, Nothing)
        End Function
        ''' <summary> Fetches the contents of this entity from the persistent storage using the primary key. Uses the context specified.</summary>
        ''' <param name="intBenefitTypeId">PK value for BenefitType which data should be fetched into this BenefitType object</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
        ''' <param name="contextToUse">The context to add this entity to.</param>
        ''' <returns>True if succeeded, false otherwise</returns>
        Public Function FetchUsingPK(ByVal intBenefitTypeId As Integer,
                                     ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
            Return Fetch(intBenefitTypeId, prefetchPathToUse, contextToUse, Nothing)
        End Function

        ''' <summary> Fetches the contents of this entity from the persistent storage using the primary key. Uses the context specified.</summary>
        ''' <param name="intBenefitTypeId">PK value for BenefitType which data should be fetched into this BenefitType object</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
        ''' <param name="contextToUse">The context to add this entity to.</param>
        ''' <param name="excludedIncludedFields">The ExcludeIncludeFieldsList object to use. Is optional, and if not specified the default for the entity will be used.</param>
        ''' <returns>True if succeeded, false otherwise</returns>
        Public Function FetchUsingPK(ByVal intBenefitTypeId As Integer,
                                     ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context,
                                     ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
            Return Fetch(intBenefitTypeId, prefetchPathToUse, contextToUse, excludedIncludedFields)
        End Function

        ''' <summary> Refetches this entity from the persistent storage</summary>
        ''' <returns>True if succeeded, false otherwise.</returns>
        Public Overrides Function Refetch() As Boolean
            ' Uses the current key value. If IntBenefitTypeId was changed in memory, the row for
            ' the new value is loaded.
            Return Fetch(Me.IntBenefitTypeId, Nothing, Nothing, Nothing)
        End Function


        ''' <summary>Tests if the original value of the field mapped onto the specified fieldIndex is null.</summary>
        Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As BenefitTypeFieldIndex) As Boolean
            Return MyBase.Fields(CInt(fieldIndex)).IsNull
        End Function

        ''' <summary>Tests if the current value of the field mapped onto the specified fieldIndex is null.</summary>
        Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As BenefitTypeFieldIndex) As Boolean
            Return Me.CheckIfCurrentFieldValueIsNull(CInt(fieldIndex))
        End Function

        ''' <summary>Gets all relations of this entity.</summary>
        ''' <returns>A list of all relations of this entity.</returns>
        Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
            Return New LORLETO.MelvoLor.DAL.RelationClasses.BenefitTypeRelations().GetAllRelations()
        End Function

        ''' <summary>Retrieves all related entities of type 'EmployeeBenefitsCalculationEntity' using a relation of type '1:n'.</summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
        ''' <returns>Filled collection with all related entities of type 'EmployeeBenefitsCalculationEntity'</returns>
        Public Function GetMultiEmployeeBenefitsCalculation(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeBenefitsCalculationCollection
            ' Passes the collection's own current factory, which may be one left there by an
            ' earlier call with an explicit factory.
            Return GetMultiEmployeeBenefitsCalculation(forceFetch, _employeeBenefitsCalculation.EntityFactoryToUse, Nothing)
        End Function

        ''' <summary>Retrieves all related entities of type 'EmployeeBenefitsCalculationEntity' using a relation of type '1:n'.</summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
        ''' <param name="entityFactoryToUse">The entity factory to use for the GetMultiManyToOne() routine.</param>
        ''' <returns>Filled collection with all related entities of the type constructed by the passed in entity factory</returns>
        Public Function GetMultiEmployeeBenefitsCalculation(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeBenefitsCalculationCollection
            Return GetMultiEmployeeBenefitsCalculation(forceFetch, entityFactoryToUse, Nothing)
        End Function

        ''' <summary>Retrieves all related entities of type 'EmployeeBenefitsCalculationEntity' using a relation of type '1:n'.</summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
        ''' <param name="Filter">Extra filter to limit the resultset.</param>
        ''' <returns>Filled collection with all related entities of type 'EmployeeBenefitsCalculationEntity'</returns>
        Public Function GetMultiEmployeeBenefitsCalculation(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeBenefitsCalculationCollection
            Return GetMultiEmployeeBenefitsCalculation(forceFetch, _employeeBenefitsCalculation.EntityFactoryToUse, Filter)
        End Function

        ''' <summary>Retrieves all related entities of type 'EmployeeBenefitsCalculationEntity' using a relation of type '1:n'.</summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
        ''' <param name="entityFactoryToUse">The entity factory to use for the GetMultiManyToOne() routine.</param>
        ''' <param name="Filter">Extra filter to limit the resultset.</param>
        ''' <returns>Filled collection with all related entities of the type constructed by the passed in entity factory</returns>
        Public Overridable Function GetMultiEmployeeBenefitsCalculation(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeBenefitsCalculationCollection
            ' Fetches when not yet loaded, when forced, or when always-fetch is on. No query runs
            ' while serializing, deserializing or in design mode; the current contents are then
            ' returned unchanged.
            If (Not _alreadyFetchedEmployeeBenefitsCalculation Or forceFetch Or _alwaysFetchEmployeeBenefitsCalculation) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
                ' Enlists the collection only once, so its query runs inside this entity's
                ' transaction.
                If MyBase.ParticipatesInTransaction AndAlso Not _employeeBenefitsCalculation.ParticipatesInTransaction Then
                    MyBase.Transaction.Add(_employeeBenefitsCalculation)
                End If
                ' When not forcing, existing items are kept and fetched rows are merged into them.
                ' A forced fetch clears the collection first. The flag is reset right after the
                ' call so later direct GetMulti calls on this collection clear as usual.
                _employeeBenefitsCalculation.SuppressClearInGetMulti = Not forceFetch
                ' Nothing keeps the collection's current factory. A factory passed here stays on
                ' the collection for later fetches as well.
                If Not entityFactoryToUse Is Nothing Then
                    _employeeBenefitsCalculation.EntityFactoryToUse = entityFactoryToUse
                End If
                _employeeBenefitsCalculation.GetMultiManyToOne(Me, Nothing, Nothing, Filter)
                _employeeBenefitsCalculation.SuppressClearInGetMulti = False
                ' This is set only after the fetch returns. If the query throws, the flag keeps
                ' its old value and the next read tries again.
                _alreadyFetchedEmployeeBenefitsCalculation = True
            End If
            Return _employeeBenefitsCalculation
        End Function

        ''' <summary>Sets the collection parameters for the collection for 'EmployeeBenefitsCalculation'.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return. When set to 0, this parameter is ignored</param>
        ''' <param name="sortClauses">The order by specifications for the sorting of the resultset. When not specified, no sorting is applied.</param>
        Public Overridable Sub SetCollectionParametersEmployeeBenefitsCalculation(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            ' Only stores sort and limit on the collection; nothing is queried here. They shape
            ' every later fetch through this member, and a limit of 0 means no limit.
            _employeeBenefitsCalculation.SortClauses = sortClauses
            _employeeBenefitsCalculation.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary>Retrieves all related entities of type 'CurrencyEntity' using a relation of type 'm:n'.</summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
        ''' <returns>Filled collection with all related entities of type 'CurrencyEntity'</returns>
        Public Function GetMultiCurrencyCollectionViaEmployeeBenefitsCalculation(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
            ' Passes the collection's current factory, which may have been left by an earlier
            ' call.
            Return GetMultiCurrencyCollectionViaEmployeeBenefitsCalculation(forceFetch, _currencyCollectionViaEmployeeBenefitsCalculation.EntityFactoryToUse)
        End Function

        ''' <summary>Retrieves all related entities of type 'CurrencyEntity' using a relation of type 'm:n'.</summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
        ''' <param name="entityFactoryToUse">The entity factory to use for the GetMulti() routine.</param>
        ''' <returns>Filled collection with all related entities of the type constructed by the passed in entity factory</returns>
        Public Overridable Function GetMultiCurrencyCollectionViaEmployeeBenefitsCalculation(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
            If (Not _alreadyFetchedCurrencyCollectionViaEmployeeBenefitsCalculation Or forceFetch Or _alwaysFetchCurrencyCollectionViaEmployeeBenefitsCalculation) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
                If MyBase.ParticipatesInTransaction AndAlso Not _currencyCollectionViaEmployeeBenefitsCalculation.ParticipatesInTransaction Then
                    MyBase.Transaction.Add(_currencyCollectionViaEmployeeBenefitsCalculation)
                End If
                Dim filter As IPredicateExpression = New PredicateExpression()
                ' The alias must equal the start alias "BenefitTypeEntity__" used in
                ' GetRelationsForField. The query selects Currency rows and reaches BenefitType
                ' only through that aliased join. Example: for IntBenefitTypeId 5, this returns
                ' the currencies of all calculations whose benefit type is 5.
                filter.Add(New FieldCompareValuePredicate(HelperClasses.BenefitTypeFields.IntBenefitTypeId, ComparisonOperator.Equal, Me.IntBenefitTypeId, "BenefitTypeEntity__"))
                _currencyCollectionViaEmployeeBenefitsCalculation.SuppressClearInGetMulti = Not forceFetch
                If Not entityFactoryToUse Is Nothing Then
                    _currencyCollectionViaEmployeeBenefitsCalculation.EntityFactoryToUse = entityFactoryToUse
                End If
                _currencyCollectionViaEmployeeBenefitsCalculation.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaEmployeeBenefitsCalculation"))
                _currencyCollectionViaEmployeeBenefitsCalculation.SuppressClearInGetMulti = False
                _alreadyFetchedCurrencyCollectionViaEmployeeBenefitsCalculation = True
            End If
            Return _currencyCollectionViaEmployeeBenefitsCalculation
        End Function

        ''' <summary>Sets the collection parameters for the collection for 'CurrencyCollectionViaEmployeeBenefitsCalculation'.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return. When set to 0, this parameter is ignored</param>
        ''' <param name="sortClauses">The order by specifications for the sorting of the resultset. When not specified, no sorting is applied.</param>
        Public Overridable Sub SetCollectionParametersCurrencyCollectionViaEmployeeBenefitsCalculation(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            ' Stored on the collection and applied to later fetches only; no query runs here.
            _currencyCollectionViaEmployeeBenefitsCalculation.SortClauses = sortClauses
            _currencyCollectionViaEmployeeBenefitsCalculation.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary>Retrieves all related entities of type 'EmployeeEntity' using a relation of type 'm:n'.</summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
        ''' <returns>Filled collection with all related entities of type 'EmployeeEntity'</returns>
        Public Function GetMultiEmployeeCollectionViaEmployeeBenefitsCalculation(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
            Return GetMultiEmployeeCollectionViaEmployeeBenefitsCalculation(forceFetch, _employeeCollectionViaEmployeeBenefitsCalculation.EntityFactoryToUse)
        End Function

        ''' <summary>Retrieves all related entities of type 'EmployeeEntity' using a relation of type 'm:n'.</summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the collection and will rerun the complete query instead</param>
        ''' <param name="entityFactoryToUse">The entity factory to use for the GetMulti() routine.</param>
        ''' <returns>Filled collection with all related entities of the type constructed by the passed in entity factory</returns>
        Public Overridable Function GetMultiEmployeeCollectionViaEmployeeBenefitsCalculation(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
            If (Not _alreadyFetchedEmployeeCollectionViaEmployeeBenefitsCalculation Or forceFetch Or _alwaysFetchEmployeeCollectionViaEmployeeBenefitsCalculation) AndAlso Not MyBase.IsSerializing AndAlso Not MyBase.IsDeserializing AndAlso Not MyBase.InDesignMode Then
                If MyBase.ParticipatesInTransaction AndAlso Not _employeeCollectionViaEmployeeBenefitsCalculation.ParticipatesInTransaction Then
                    MyBase.Transaction.Add(_employeeCollectionViaEmployeeBenefitsCalculation)
                End If
                Dim filter As IPredicateExpression = New PredicateExpression()
                ' Same alias rule as the currency fetch. The filter targets the aliased
                ' BenefitType in the join chain that GetRelationsForField builds for employees.
                filter.Add(New FieldCompareValuePredicate(HelperClasses.BenefitTypeFields.IntBenefitTypeId, ComparisonOperator.Equal, Me.IntBenefitTypeId, "BenefitTypeEntity__"))
                _employeeCollectionViaEmployeeBenefitsCalculation.SuppressClearInGetMulti = Not forceFetch
                If Not entityFactoryToUse Is Nothing Then
                    _employeeCollectionViaEmployeeBenefitsCalculation.EntityFactoryToUse = entityFactoryToUse
                End If
                _employeeCollectionViaEmployeeBenefitsCalculation.GetMulti(filter, GetRelationsForField("EmployeeCollectionViaEmployeeBenefitsCalculation"))
                _employeeCollectionViaEmployeeBenefitsCalculation.SuppressClearInGetMulti = False
                _alreadyFetchedEmployeeCollectionViaEmployeeBenefitsCalculation = True
            End If
            Return _employeeCollectionViaEmployeeBenefitsCalculation
        End Function

        ''' <summary>Sets the collection parameters for the collection for 'EmployeeCollectionViaEmployeeBenefitsCalculation'.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return. When set to 0, this parameter is ignored</param>
        ''' <param name="sortClauses">The order by specifications for the sorting of the resultset. When not specified, no sorting is applied.</param>
        Public Overridable Sub SetCollectionParametersEmployeeCollectionViaEmployeeBenefitsCalculation(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            ' Stored on the collection and applied to later fetches only; no query runs here.
            _employeeCollectionViaEmployeeBenefitsCalculation.SortClauses = sortClauses
            _employeeCollectionViaEmployeeBenefitsCalculation.MaxNumberOfItemsToReturn = maxNumberOfItemsToReturn
        End Sub

        ''' <summary>Adds the internals to the active context.</summary>
        Protected Overrides Sub AddInternalsToContext()
            ' All three collections follow this entity's context, so related entities they fetch
            ' join the same context.
            _employeeBenefitsCalculation.ActiveContext = MyBase.ActiveContext
            _currencyCollectionViaEmployeeBenefitsCalculation.ActiveContext = MyBase.ActiveContext
            _employeeCollectionViaEmployeeBenefitsCalculation.ActiveContext = MyBase.ActiveContext
        End Sub

        ''' <summary>Performs the insert action of a new Entity to the persistent storage.</summary>
        ''' <returns>true if succeeded, false otherwise</returns>
        Protected Overrides Function InsertEntity() As Boolean
            ' A subclass overriding CreateDAOInstance must return a BenefitTypeDAO, or this cast
            ' throws InvalidCastException.
            Dim dao As BenefitTypeDAO = CType(CreateDAOInstance(), BenefitTypeDAO)
            Return dao.AddNew(MyBase.Fields, MyBase.Transaction)
        End Function

        ''' <summary>Performs the update action of an existing Entity to the persistent storage.</summary>
        ''' <returns>true if succeeded, false otherwise</returns>
        Protected Overrides Function UpdateEntity() As Boolean
            ' Same cast rule as InsertEntity: the DAO must be a BenefitTypeDAO.
            Dim dao As BenefitTypeDAO = CType(CreateDAOInstance(), BenefitTypeDAO)
            Return dao.UpdateExisting(MyBase.Fields, MyBase.Transaction)
        End Function

        ''' <summary>Performs the update action of an existing Entity to the persistent storage.</summary>
        ''' <param name="updateRestriction">Predicate expression, meant for concurrency checks in an Update query</param>
        ''' <returns>true if succeeded, false otherwise</returns>
        Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
            Dim dao As BenefitTypeDAO = CType(CreateDAOInstance(), BenefitTypeDAO)
            Return dao.UpdateExisting(MyBase.Fields, MyBase.Transaction, updateRestriction)
        End Function

        ''' <summary>Initializes the class with empty data, as if it is a new Entity.</summary>
        ''' <param name="validatorToUse">Validator to use.</param>
        Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
            OnInitializing()
            ' Here fields are created before InitClassMembers, while InitClassFetch does the
            ' reverse. In both paths, fields and collections exist before anything reads them.
            Me.Fields = CreateFields()
            ' An empty entity is always new, so saving it inserts a row.
            Me.IsNew = True
            Me.Validator = validatorToUse
            InitClassMembers()
            OnInitialized()
        End Sub

        ''' <summary>Creates the fields for this entity type.</summary>
        ''' <returns>Fields object for this entity type</returns>
        Protected Overridable Function CreateFields() As IEntityFields
            Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.BenefitTypeEntity)
        End Function

        ''' <summary>Creates a new transaction object</summary>
        ''' <param name="levelOfIsolation">The level of isolation.</param>
        ''' <param name="name">The name.</param>
        Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
            Return New LORLETO.MelvoLor.DAL.HelperClasses.Transaction(levelOfIsolation, name)
        End Function

        ''' <summary>Creates the ITypeDefaultValue instance used to provide default values for value types</summary>
        Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
            Return New LORLETO.MelvoLor.DAL.HelperClasses.TypeDefaultValue()
        End Function

        ''' <summary>Gets all related data objects, stored by name.</summary>
        ''' <returns>A dictionary of the related data objects, by name.</returns>
        Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
            Dim toReturn As New Dictionary(Of String, Object)

            ' Keys match MemberNames and the names accepted by SetRelatedEntityProperty.
            toReturn.Add("EmployeeBenefitsCalculation", _employeeBenefitsCalculation)
            toReturn.Add("CurrencyCollectionViaEmployeeBenefitsCalculation", _currencyCollectionViaEmployeeBenefitsCalculation)
            toReturn.Add("EmployeeCollectionViaEmployeeBenefitsCalculation", _employeeCollectionViaEmployeeBenefitsCalculation)

            Return toReturn
        End Function

        ''' <summary> Initializes the class members and fetches the entity</summary>
        Protected Overridable Sub InitClassFetch(ByVal intBenefitTypeId As Integer, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
            OnInitializing()
            Me.Validator = validator
            Me.InitClassMembers()
            ' Fields must exist before Fetch, which writes the key into Fields(0). The collections
            ' are created earlier so a prefetch path can add related entities into them during the
            ' fetch.
            Me.Fields = CreateFields()

            Dim success As Boolean = Fetch(intBenefitTypeId, prefetchPathToUse, Nothing, Nothing)
            ' A missing row does not throw. The entity simply stays new, so a later save inserts
            ' rather than updates.
            Me.IsNew = Not success

            OnInitialized()
        End Sub

        ''' <summary> Initializes the class members</summary>
        Private Sub InitClassMembers()

            _employeeBenefitsCalculation = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeBenefitsCalculationCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeBenefitsCalculationEntityFactory, IEntityFactory))
            ' Only the 1:n collection is tied to this entity, under "BenefitType". The two m:n
            ' collections are left untied, since their items are reached through calculations.
            _employeeBenefitsCalculation.SetContainingEntityInfo(Me, "BenefitType")
            _alwaysFetchEmployeeBenefitsCalculation = False
            _alreadyFetchedEmployeeBenefitsCalculation = False

            _currencyCollectionViaEmployeeBenefitsCalculation = New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.CurrencyEntityFactory, IEntityFactory))
            _alwaysFetchCurrencyCollectionViaEmployeeBenefitsCalculation = False
            _alreadyFetchedCurrencyCollectionViaEmployeeBenefitsCalculation = False

            _employeeCollectionViaEmployeeBenefitsCalculation = New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection(CType(New LORLETO.MelvoLor.DAL.FactoryClasses.EmployeeEntityFactory, IEntityFactory))
            _alwaysFetchEmployeeCollectionViaEmployeeBenefitsCalculation = False
            _alreadyFetchedEmployeeCollectionViaEmployeeBenefitsCalculation = False


            ' Runs after all collections exist and before OnInitClassMembersComplete, so both see
            ' fully built members.
            PerformDependencyInjection()

            OnInitClassMembersComplete()
        End Sub

        ''' <summary>Initializes the hashtables for the custom properties of the entity and its fields.</summary>
        Private Shared Sub SetupCustomPropertyHashtables()
            _customProperties = New Dictionary(Of String, String)()
            _fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

            Dim fieldHashtable As Dictionary(Of String, String) = Nothing

            fieldHashtable = New Dictionary(Of String, String)()
            ' Keys must match the field names exactly, including the spelling "StrBenefittTypeAr".
            ' Each field gets an empty dictionary, and the entity-level dictionary stays empty.
            _fieldsCustomProperties.Add("IntBenefitTypeId", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrBenefitTypeEn", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrBenefittTypeAr", fieldHashtable)
        End Sub

        ''' <summary>Fetches the contents of this entity from the persistent storage.</summary>
        Private Function Fetch(ByVal intBenefitTypeId As Integer, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
            Dim success As Boolean = False
            Dim dao As IDao = Nothing
            Try
                OnFetch()

                dao = Me.CreateDAOInstance()
                ' Field 0 is IntBenefitTypeId. The key is written directly, bypassing the normal
                ' setter, and FetchExisting uses it to find the row.
                CType(Me.Fields(0), IEntityFieldCore).ForcedCurrentValueWrite(intBenefitTypeId)

                dao.FetchExisting(Me, Me.Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
                ' Success means the row was found and loaded. No matching row gives False, not an
                ' exception.
                success = (Me.Fields.State = EntityState.Fetched)
            Finally
                ' Runs whether or not the fetch throws, so every OnFetch call is paired with
                ' OnFetchComplete.
                OnFetchComplete()
            End Try
            Return success
        End Function

        ''' <summary>Creates a new DAO instance so code which is in the base class can still use the proper DAO object.</summary>
        ''' <returns>New DAO instance</returns>
        Protected Overrides Function CreateDAOInstance() As IDao
            Return LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateBenefitTypeDAO()
        End Function

        ''' <summary>Creates a new instance of the factory related to this entity</summary>
        ''' <returns>factory to use</returns>
        Protected Overrides Function CreateEntityFactory() As IEntityFactory
            Return New LORLETO.MelvoLor.DAL.FactoryClasses.BenefitTypeEntityFactory()
        End Function


#Region "Class Property Declarations"

        ''' <summary>Gets a new relations object with all the relations of this entity.</summary>
        Public Shared ReadOnly Property Relations() As RelationClasses.BenefitTypeRelations
            Get
                ' Each read builds a new relations object.
                Return New RelationClasses.BenefitTypeRelations()
            End Get
        End Property


        ''' <summary>Gets the custom properties hashtable for this particular entity type.</summary>
        Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
            Get
                Return _customProperties
            End Get
        End Property


        ''' <summary>Creates a new PrefetchPathElement object to prefetch the related entities of type 'EmployeeBenefitsCalculation'.</summary>
        ''' <returns>Ready to use IPrefetchPathElement implementation.</returns>
        Public Shared ReadOnly Property PrefetchPathEmployeeBenefitsCalculation() As IPrefetchPathElement
            Get
                ' The 1:n case of GetRelationsForField holds exactly one relation, so index 0 is
                ' that relation.
                Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeBenefitsCalculationCollection(),
                                                     CType(GetRelationsForField("EmployeeBenefitsCalculation")(0), IEntityRelation),
                                                     CType(EntityType.BenefitTypeEntity, Integer),
                                                     CType(EntityType.EmployeeBenefitsCalculationEntity, Integer),
                                                      0, Nothing, Nothing, Nothing, "EmployeeBenefitsCalculation", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
            End Get
        End Property


        ''' <summary>Creates a new PrefetchPathElement object to prefetch the related entities of type 'Currency'.</summary>
        ''' <returns>Ready to use IPrefetchPathElement implementation.</returns>
        Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaEmployeeBenefitsCalculation() As IPrefetchPathElement
            Get
                ' The start alias is empty and the end alias matches the intermediate alias in
                ' GetRelationsForField. This first hop therefore lines up with the join chain
                ' passed to the element below.
                Dim relation As IEntityRelation = Relations.EmployeeBenefitsCalculationEntityUsingIntBenefitTypeId
                relation.SetAliases(String.Empty, "EmployeeBenefitsCalculation_")

                Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection(),
                                                     relation,
                                                     CType(EntityType.BenefitTypeEntity, Integer),
                                                     CType(EntityType.CurrencyEntity, Integer),
                                                      0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaEmployeeBenefitsCalculation"), "CurrencyCollectionViaEmployeeBenefitsCalculation", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
            End Get
        End Property


        ''' <summary>Creates a new PrefetchPathElement object to prefetch the related entities of type 'Employee'.</summary>
        ''' <returns>Ready to use IPrefetchPathElement implementation.</returns>
        Public Shared ReadOnly Property PrefetchPathEmployeeCollectionViaEmployeeBenefitsCalculation() As IPrefetchPathElement
            Get
                ' Same alias setup as the currency path, so this hop matches the employee join
                ' chain.
                Dim relation As IEntityRelation = Relations.EmployeeBenefitsCalculationEntityUsingIntBenefitTypeId
                relation.SetAliases(String.Empty, "EmployeeBenefitsCalculation_")

                Return New PrefetchPathElement(New LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection(),
                                                     relation,
                                                     CType(EntityType.BenefitTypeEntity, Integer),
                                                     CType(EntityType.EmployeeEntity, Integer),
                                                      0, Nothing, Nothing, GetRelationsForField("EmployeeCollectionViaEmployeeBenefitsCalculation"), "EmployeeCollectionViaEmployeeBenefitsCalculation", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
            End Get
        End Property


        ''' <summary>The LLBLGenProEntityName property returns the name of the entity as used in this in-memory model.  </summary>
        <Browsable(False), XmlIgnore()> _
        Public Overrides ReadOnly Property LLBLGenProEntityName() As String
            Get
                Return "BenefitTypeEntity"
            End Get
        End Property

        ''' <summary>Gets the custom properties of a type</summary>
        <Browsable(False), XmlIgnore()> _
        Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
            Get
                Return CustomProperties
            End Get
        End Property


        ''' <summary>Gets the custom properties of the fields of this entity type.</summary>
        Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
            Get
                Return _fieldsCustomProperties
            End Get
        End Property

        ''' <summary>Gets the custom properties hashtable for fields (the key) (which have a custom property specified). The hashtable has key: fieldname, value: customproperty collection with key:custom property name and value the value of the custom property.</summary>
        <Browsable(False), XmlIgnore()> _
        Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
            Get
                Return FieldsCustomProperties
            End Get
        End Property


        ''' <summary>Gets / sets the value of the field IntBenefitTypeId. </summary>
        ''' <value> field Type: System.Int32.</value>
        ''' <seealso cref="P:SD.LLBLGen.Pro.ORMSupportClasses.IEntityFieldCore.CurrentValue"/>
        Public Overridable Property IntBenefitTypeId As Int32

            Get
                ' Index 0 is the same slot Fetch writes the key into. Indexes 1 and 2 must follow
                ' the field order used by CreateFields.
                Return CInt(GetValue(0, True))
            End Get
            Set(value As Int32)
                SetValue(0, value, True)
            End Set

        End Property


        ''' <summary>Gets / sets the value of the field StrBenefitTypeEn. </summary>
        ''' <value> field Type: System.String.</value>
        ''' <seealso cref="P:SD.LLBLGen.Pro.ORMSupportClasses.IEntityFieldCore.CurrentValue"/>
        Public Overridable Property StrBenefitTypeEn As String

            Get
                Return CStr(GetValue(1, True))
            End Get
            Set(value As String)
                SetValue(1, value, True)
            End Set

        End Property


        ''' <summary>Gets / sets the value of the field StrBenefittTypeAr. </summary>
        ''' <value> field Type: System.String.</value>
        ''' <seealso cref="P:SD.LLBLGen.Pro.ORMSupportClasses.IEntityFieldCore.CurrentValue"/>
        Public Overridable Property StrBenefittTypeAr As String

            Get
                Return CStr(GetValue(2, True))
            End Get
            Set(value As String)
                SetValue(2, value, True)
            End Set

        End Property


        ''' <summary>Gets (or creates) the entity collection to which this entity has a one-to-many relation, via its foreign key fields</summary>
        Public Overridable ReadOnly Property EmployeeBenefitsCalculation As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeBenefitsCalculationCollection
            Get
                Return GetMultiEmployeeBenefitsCalculation(False)
            End Get
        End Property

        ''' <summary>Returns true if the fetch logic should always fetch this related data regardless if the related data has already been fetched or not.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchEmployeeBenefitsCalculation() As Boolean
            Get
                Return _alwaysFetchEmployeeBenefitsCalculation
            End Get
            Set(ByVal value As Boolean)
                _alwaysFetchEmployeeBenefitsCalculation = value
            End Set
        End Property

        ''' <summary>Returns true if the related data has already been fetched by this or another entity.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedEmployeeBenefitsCalculation() As Boolean
            Get
                Return _alreadyFetchedEmployeeBenefitsCalculation
            End Get
            Set(ByVal value As Boolean)
                ' Turning the flag from True to False clears the collection, so the next read
                ' loads it fresh. Setting it to True never queries; it only stops lazy loading.
                If _alreadyFetchedEmployeeBenefitsCalculation AndAlso Not value AndAlso (Not _employeeBenefitsCalculation Is Nothing) Then
                    _employeeBenefitsCalculation.Clear()
                End If
                _alreadyFetchedEmployeeBenefitsCalculation = value
            End Set
        End Property

        ''' <summary>Gets (or creates) the entity collection to which this entity has a many-to-many relation, via an intermediate relation.</summary>
        Public Overridable ReadOnly Property CurrencyCollectionViaEmployeeBenefitsCalculation As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
            Get
                Return GetMultiCurrencyCollectionViaEmployeeBenefitsCalculation(False)
            End Get
        End Property

        ''' <summary>Returns true if the fetch logic should always fetch this related data regardless if the related data has already been fetched or not.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchCurrencyCollectionViaEmployeeBenefitsCalculation() As Boolean
            Get
                Return _alwaysFetchCurrencyCollectionViaEmployeeBenefitsCalculation
            End Get
            Set(ByVal value As Boolean)
                _alwaysFetchCurrencyCollectionViaEmployeeBenefitsCalculation = value
            End Set
        End Property

        ''' <summary>Returns true if the related data has already been fetched by this or another entity.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedCurrencyCollectionViaEmployeeBenefitsCalculation() As Boolean
            Get
                Return _alreadyFetchedCurrencyCollectionViaEmployeeBenefitsCalculation
            End Get
            Set(ByVal value As Boolean)
                ' Same rule as for the calculations: going from True to False clears the
                ' currencies so the next read reloads them.
                If _alreadyFetchedCurrencyCollectionViaEmployeeBenefitsCalculation AndAlso Not value AndAlso (Not _currencyCollectionViaEmployeeBenefitsCalculation Is Nothing) Then
                    _currencyCollectionViaEmployeeBenefitsCalculation.Clear()
                End If
                _alreadyFetchedCurrencyCollectionViaEmployeeBenefitsCalculation = value
            End Set
        End Property

        ''' <summary>Gets (or creates) the entity collection to which this entity has a many-to-many relation, via an intermediate relation.</summary>
        Public Overridable ReadOnly Property EmployeeCollectionViaEmployeeBenefitsCalculation As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
            Get
                Return GetMultiEmployeeCollectionViaEmployeeBenefitsCalculation(False)
            End Get
        End Property

        ''' <summary>Returns true if the fetch logic should always fetch this related data regardless if the related data has already been fetched or not.</summary>
        <Browsable(False)> _
        Public Property AlwaysFetchEmployeeCollectionViaEmployeeBenefitsCalculation() As Boolean
            Get
                Return _alwaysFetchEmployeeCollectionViaEmployeeBenefitsCalculation
            End Get
            Set(ByVal value As Boolean)
                _alwaysFetchEmployeeCollectionViaEmployeeBenefitsCalculation = value
            End Set
        End Property

        ''' <summary>Returns true if the related data has already been fetched by this or another entity.</summary>
        <Browsable(False)> _
        Public Property AlreadyFetchedEmployeeCollectionViaEmployeeBenefitsCalculation() As Boolean
            Get
                Return _alreadyFetchedEmployeeCollectionViaEmployeeBenefitsCalculation
            End Get
            Set(ByVal value As Boolean)
                ' Same rule as for the calculations: going from True to False clears the employees
                ' so the next read reloads them.
                If _alreadyFetchedEmployeeCollectionViaEmployeeBenefitsCalculation AndAlso Not value AndAlso (Not _employeeCollectionViaEmployeeBenefitsCalculation Is Nothing) Then
                    _employeeCollectionViaEmployeeBenefitsCalculation.Clear()
                End If
                _alreadyFetchedEmployeeCollectionViaEmployeeBenefitsCalculation = value
            End Set
        End Property

        ''' <summary>Returns the value indicating which inheritance type is used, if this entity is in a hierarchy.</summary>
        <Browsable(False), XmlIgnore()> _
        Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
            Get
                Return InheritanceHierarchyType.None
            End Get
        End Property

        ''' <summary>Returns true if this entity is a subtype of another entity</summary>
        <Browsable(False), XmlIgnore()> _
        Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>Returns the value of the entity type in an inheritance hierarchy.</summary>
        <Browsable(False), XmlIgnore()> _
        Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
            Get
                Return CType(EntityType.BenefitTypeEntity, Integer)
            End Get
        End Property

#End Region

        ''' <summary>The names of the related members of this entity.</summary>
        Public NotInheritable Class MemberNames
            ''' <summary>
            ''' These strings must match the names used in GetRelationsForField,
            ''' SetRelatedEntityProperty, GetRelatedData and the prefetch path elements.
            ''' </summary>
            Public Shared ReadOnly EmployeeBenefitsCalculation As String = "EmployeeBenefitsCalculation"
            Public Shared ReadOnly CurrencyCollectionViaEmployeeBenefitsCalculation As String = "CurrencyCollectionViaEmployeeBenefitsCalculation"
            Public Shared ReadOnly EmployeeCollectionViaEmployeeBenefitsCalculation As String = "EmployeeCollectionViaEmployeeBenefitsCalculation"

            ''' <summary>
            ''' The private constructor keeps this holder of shared names from being instantiated.
            ''' </summary>
            Private Sub New()
            End Sub
        End Class

    End Class

End Namespace
