Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Namespace EntityClasses
    ''' <summary>
    ''' Entity base class which represents the base class for the entity 'PurchaseCostType'. <br/><br/>
    ''' 
    ''' Wrapped version of Entity framework which holds the objects on indexes
    ''' </summary>
    <Serializable()> _
    Public MustInherit Class PurchaseCostTypeEntityBase
        Inherits CommonEntityBase

#Region "Class Member Declarations"
        ''' <summary>
        ''' Both dictionaries are Shared and filled once by the shared constructor. They are never
        ''' copied per instance.
        ''' </summary>
        Private Shared _customProperties As Dictionary(Of String, String)
        Private Shared _fieldsCustomProperties As Dictionary(Of String, Dictionary(Of String, String))

        Private WithEvents _purchaseCost As PurchaseCostCollection
        Private _alwaysFetchPurchaseCost As Boolean
        Private _alreadyFetchedPurchaseCost As Boolean
        Private WithEvents _currencyCollectionViaPurchaseCost As CurrencyCollection
        Private _alwaysFetchCurrencyCollectionViaPurchaseCost As Boolean
        Private _alreadyFetchedCurrencyCollectionViaPurchaseCost As Boolean
        Private WithEvents _purchaseCollectionViaPurchaseCost As PurchaseCollection
        Private _alwaysFetchPurchaseCollectionViaPurchaseCost As Boolean
        Private _alreadyFetchedPurchaseCollectionViaPurchaseCost As Boolean
        Private WithEvents _vendorCollectionViaPurchaseCost As VendorCollection
        Private _alwaysFetchVendorCollectionViaPurchaseCost As Boolean
        Private _alreadyFetchedVendorCollectionViaPurchaseCost As Boolean
        Private WithEvents _account As AccountEntity
        ''' <summary>
        ''' _accountReturnsNewIfNotFound decides whether a failed account lookup yields an empty
        ''' AccountEntity or Nothing. Its default is set in InitClassMembers.
        ''' </summary>
        Private _alwaysFetchAccount As Boolean, _alreadyFetchedAccount As Boolean, _accountReturnsNewIfNotFound As Boolean
#End Region

        ''' <summary>
        ''' Meant to give hints to designer(s), to detect member names of this type using reflection.
        ''' </summary>
        Public NotInheritable Class MemberNames
            ''' <summary>
            ''' These strings must match the names used in SetRelatedEntityProperty,
            ''' GetRelationsForField, GetRelatedData and the prefetch path elements.
            ''' </summary>
            Public Shared ReadOnly Account As String = "Account"
            Public Shared ReadOnly PurchaseCost As String = "PurchaseCost"
            Public Shared ReadOnly CurrencyCollectionViaPurchaseCost As String = "CurrencyCollectionViaPurchaseCost"
            Public Shared ReadOnly PurchaseCollectionViaPurchaseCost As String = "PurchaseCollectionViaPurchaseCost"
            Public Shared ReadOnly VendorCollectionViaPurchaseCost As String = "VendorCollectionViaPurchaseCost"
            Private Sub New()
            End Sub
        End Class

#Region "Shared Constructor"
        ''' <summary>
        ''' Static CTor for setting up custom property hashtables. Is executed before the first instance of this entity class or derived classes is constructed. 
        ''' </summary>
        Shared Sub New()
            ' This runs once per AppDomain before any instance exists. Every instance shares the
            ' dictionaries it builds.
            PurchaseCostTypeEntityBase.SetupCustomPropertyHashtables()
        End Sub
#End Region

#Region "Constructors"
        ''' <summary>
        ''' Initializes a new instance of the <see cref="PurchaseCostTypeEntityBase"/> class.
        ''' </summary>
        Public Sub New()
            InitClassEmpty(Nothing)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of this entity type. The current entity will be fetched from the persistent storage using the primary key specified.
        ''' </summary>
        ''' <param name="strPurchaseCostTypeId">PK value for PurchaseCostType which data should be fetched into this PurchaseCostType object</param>
        Public Sub New(ByVal strPurchaseCostTypeId As String)
            InitClassFetch(strPurchaseCostTypeId, Nothing, Nothing)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of this entity type. The current entity will be fetched from the persistent storage using the primary key specified.
        ''' </summary>
        ''' <param name="strPurchaseCostTypeId">PK value for PurchaseCostType which data should be fetched into this PurchaseCostType object</param>
        ''' <param name="prefetchPathToUse">The prefetch path to use for this fetch</param>
        Public Sub New(ByVal strPurchaseCostTypeId As String, ByVal prefetchPathToUse As IPrefetchPath)
            InitClassFetch(strPurchaseCostTypeId, Nothing, prefetchPathToUse)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of this entity type. The current entity will be fetched from the persistent storage using the primary key specified.
        ''' </summary>
        ''' <param name="strPurchaseCostTypeId">PK value for PurchaseCostType which data should be fetched into this PurchaseCostType object</param>
        ''' <param name="validator">The custom validator object for this PurchaseCostTypeEntity</param>
        Public Sub New(ByVal strPurchaseCostTypeId As String, ByVal validator As IValidator)
            InitClassFetch(strPurchaseCostTypeId, validator, Nothing)
        End Sub

        ''' <summary>
        ''' Private Constructor for deserialization
        ''' </summary>
        ''' <param name="info">Serialization Info</param>
        ''' <param name="context">Serialization Context</param>
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)

            ' Each key read here must match a key written in GetObjectData, including the exact
            ' spelling. GetValue and GetBoolean throw when a key is missing.
            _purchaseCost = CType(info.GetValue("_purchaseCost", GetType(PurchaseCostCollection)), PurchaseCostCollection)
            _alwaysFetchPurchaseCost = info.GetBoolean("_alwaysFetchPurchaseCost")
            _alreadyFetchedPurchaseCost = info.GetBoolean("_alreadyFetchedPurchaseCost")
            _currencyCollectionViaPurchaseCost = CType(info.GetValue("_currencyCollectionViaPurchaseCost", GetType(CurrencyCollection)), CurrencyCollection)
            _alwaysFetchCurrencyCollectionViaPurchaseCost = info.GetBoolean("_alwaysFetchCurrencyCollectionViaPurchaseCost")
            _alreadyFetchedCurrencyCollectionViaPurchaseCost = info.GetBoolean("_alreadyFetchedCurrencyCollectionViaPurchaseCost")
            _purchaseCollectionViaPurchaseCost = CType(info.GetValue("_purchaseCollectionViaPurchaseCost", GetType(PurchaseCollection)), PurchaseCollection)
            _alwaysFetchPurchaseCollectionViaPurchaseCost = info.GetBoolean("_alwaysFetchPurchaseCollectionViaPurchaseCost")
            _alreadyFetchedPurchaseCollectionViaPurchaseCost = info.GetBoolean("_alreadyFetchedPurchaseCollectionViaPurchaseCost")
            _vendorCollectionViaPurchaseCost = CType(info.GetValue("_vendorCollectionViaPurchaseCost", GetType(VendorCollection)), VendorCollection)
            _alwaysFetchVendorCollectionViaPurchaseCost = info.GetBoolean("_alwaysFetchVendorCollectionViaPurchaseCost")
            _alreadyFetchedVendorCollectionViaPurchaseCost = info.GetBoolean("_alreadyFetchedVendorCollectionViaPurchaseCost")

            _account = CType(info.GetValue("_account", GetType(AccountEntity)), AccountEntity)
            ' Event handlers are not serialized (see GetObjectData), so the AfterSave subscription
            ' on a deserialized account has to be attached again here.
            If Not (_account Is Nothing) Then
                AddHandler _account.AfterSave, AddressOf OnEntityAfterSave
            End If
            _accountReturnsNewIfNotFound = info.GetBoolean("_accountReturnsNewIfNotFound")
            _alwaysFetchAccount = info.GetBoolean("_alwaysFetchAccount")
            _alreadyFetchedAccount = info.GetBoolean("_alreadyFetchedAccount")


            ' __LLBLGENPRO_USER_CODE_REGION_START DeserializationConstructor
            ' __LLBLGENPRO_USER_CODE_REGION_END
            Me.FixupDeserialization(FieldInfoProviderSingleton.GetInstance(), PersistenceInfoProviderSingleton.GetInstance())

        End Sub
#End Region

        ''' <summary>
        ''' Performs de-setup of the objects related to this entity for which this entity is the sync master. Used during synchronization.
        ''' </summary>
        ''' <param name="fieldIndex"></param>
        Protected Overrides Sub PerformDesyncSetupFKFieldChange(ByVal fieldIndex As Integer)
            Dim fieldIndexEnum As PurchaseCostTypeFieldIndex = CType(fieldIndex, PurchaseCostTypeFieldIndex)
            Select Case fieldIndexEnum
                Case PurchaseCostTypeFieldIndex.StrAccountId
                    ' The account reference is dropped when StrAccountId changes. The second
                    ' argument is False because the FK field has just been set by the caller and
                    ' must not be reset. The related account is still signalled so it can drop its
                    ' side.
                    DesetupSyncAccount(True, False)
                    ' Clearing the flag makes the next Account access load the account for the new
                    ' StrAccountId instead of returning the old cached one.
                    _alreadyFetchedAccount = False
                Case Else
                    MyBase.PerformDesyncSetupFKFieldChange(fieldIndex)
            End Select
        End Sub

        ''' <summary>
        ''' Returns the inheritance info provider
        ''' </summary>
        Protected Overrides Function GetInheritanceInfoProvider() As IInheritanceInfoProvider
            Return InheritanceInfoProviderSingleton.GetInstance()
        End Function

        ''' <summary>
        ''' Will be called when the entity is read through a factory, after the entity is initialized with the row data, so custom fixup logic can be performed when fields are set or updated. 
        ''' </summary>
        Protected Overrides Sub PostReadXmlFixups()
            ' After reading XML, a relation counts as fetched only when the XML carried data for
            ' it. An empty collection therefore triggers a database read on first access.
            _alreadyFetchedPurchaseCost = (_purchaseCost.Count > 0)
            _alreadyFetchedCurrencyCollectionViaPurchaseCost = (_currencyCollectionViaPurchaseCost.Count > 0)
            _alreadyFetchedPurchaseCollectionViaPurchaseCost = (_purchaseCollectionViaPurchaseCost.Count > 0)
            _alreadyFetchedVendorCollectionViaPurchaseCost = (_vendorCollectionViaPurchaseCost.Count > 0)
            ' The account is treated as fetched whenever one was present in the XML.
            _alreadyFetchedAccount = (_account IsNot Nothing)

            ' __LLBLGENPRO_USER_CODE_REGION_START PostReadXmlFixups
            ' __LLBLGENPRO_USER_CODE_REGION_END
        End Sub

        ''' <summary>
        ''' Gets all related data objects, related to this entity with a relationship of type: 1:1. This method is used by persistence logic readers to proactively fetch referenced objects
        ''' </summary>
        ''' <returns>IEntityRelation instance with info about a related object which is related to this entity with a 1:1 relationship.</returns>
        Public Overrides Function GetRelationsForFieldOfType(ByVal fieldName As String) As RelationCollection
            Return PurchaseCostTypeEntityBase.GetRelationsForField(fieldName)
        End Function

        ''' <summary>Determines which relations from the entity correspond with the fieldname specified.</summary>
        ''' <param name="fieldName">the name of the field for which to determine which corresponding relation to use for prefetching/ included join</param>
        ''' <returns>relationcollection containing the relations for the field to use in a prefetch path/ included join</returns>
        Public Overloads Shared Function GetRelationsForField(ByVal fieldName As String) As RelationCollection
            Dim toReturn As RelationCollection = New RelationCollection()
            ' An unknown field name returns an empty collection rather than throwing.
            Select Case fieldName
                Case "Account"
                    toReturn.Add(PurchaseCostTypeEntityBase.Relations.AccountEntityUsingStrAccountId)
                Case "PurchaseCost"
                    toReturn.Add(PurchaseCostTypeEntityBase.Relations.PurchaseCostEntityUsingStrPurchaseCostTypeId)
                Case "CurrencyCollectionViaPurchaseCost"
                    ' Aliases chain the join. "PurchaseCostTypeEntity__" is this entity,
                    ' "PurchaseCost_" is the intermediate table, and String.Empty is the target
                    ' entity being fetched. The same strings appear in the filters of the
                    ' GetMulti...ViaPurchaseCost methods and in the prefetch path properties, and
                    ' all of them must change together.
                    toReturn.Add(PurchaseCostTypeEntityBase.Relations.PurchaseCostEntityUsingStrPurchaseCostTypeId, "PurchaseCostTypeEntity__", "PurchaseCost_", JoinHint.None)
                    toReturn.Add(PurchaseCostEntityBase.Relations.CurrencyEntityUsingStrCurrencyId, "PurchaseCost_", String.Empty, JoinHint.None)
                Case "PurchaseCollectionViaPurchaseCost"
                    toReturn.Add(PurchaseCostTypeEntityBase.Relations.PurchaseCostEntityUsingStrPurchaseCostTypeId, "PurchaseCostTypeEntity__", "PurchaseCost_", JoinHint.None)
                    toReturn.Add(PurchaseCostEntityBase.Relations.PurchaseEntityUsingStrPurchaseId, "PurchaseCost_", String.Empty, JoinHint.None)
                Case "VendorCollectionViaPurchaseCost"
                    toReturn.Add(PurchaseCostTypeEntityBase.Relations.PurchaseCostEntityUsingStrPurchaseCostTypeId, "PurchaseCostTypeEntity__", "PurchaseCost_", JoinHint.None)
                    toReturn.Add(PurchaseCostEntityBase.Relations.VendorEntityUsingStrVendorId, "PurchaseCost_", String.Empty, JoinHint.None)
                Case Else
            End Select
            Return toReturn
        End Function


        ''' <summary>
        ''' ISerializable member. Does custom serialization so event handlers do not get serialized. Serializes members of this entity class and uses the base class' implementation to serialize the rest.
        ''' </summary>
        ''' <param name="info"></param>
        ''' <param name="context"></param>
        <EditorBrowsableAttribute(EditorBrowsableState.Never)> _
        Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            Dim entity As IEntity
            Dim collection As IEntityCollection = Nothing
            entity = Nothing
            collection = Nothing
            ' An entity marked for deletion serializes its related collections and account as
            ' Nothing. The key is still written, so the deserialization constructor finds every
            ' value it asks for.
            If Not MarkedForDeletion Then
                collection = _purchaseCost
            End If
            info.AddValue("_purchaseCost", collection)
            info.AddValue("_alwaysFetchPurchaseCost", _alwaysFetchPurchaseCost)
            info.AddValue("_alreadyFetchedPurchaseCost", _alreadyFetchedPurchaseCost)
            collection = Nothing
            If Not MarkedForDeletion Then
                collection = _currencyCollectionViaPurchaseCost
            End If
            info.AddValue("_currencyCollectionViaPurchaseCost", collection)
            info.AddValue("_alwaysFetchCurrencyCollectionViaPurchaseCost", _alwaysFetchCurrencyCollectionViaPurchaseCost)
            info.AddValue("_alreadyFetchedCurrencyCollectionViaPurchaseCost", _alreadyFetchedCurrencyCollectionViaPurchaseCost)
            collection = Nothing
            If Not MarkedForDeletion Then
                collection = _purchaseCollectionViaPurchaseCost
            End If
            info.AddValue("_purchaseCollectionViaPurchaseCost", collection)
            info.AddValue("_alwaysFetchPurchaseCollectionViaPurchaseCost", _alwaysFetchPurchaseCollectionViaPurchaseCost)
            info.AddValue("_alreadyFetchedPurchaseCollectionViaPurchaseCost", _alreadyFetchedPurchaseCollectionViaPurchaseCost)
            collection = Nothing
            If Not MarkedForDeletion Then
                collection = _vendorCollectionViaPurchaseCost
            End If
            info.AddValue("_vendorCollectionViaPurchaseCost", collection)
            info.AddValue("_alwaysFetchVendorCollectionViaPurchaseCost", _alwaysFetchVendorCollectionViaPurchaseCost)
            info.AddValue("_alreadyFetchedVendorCollectionViaPurchaseCost", _alreadyFetchedVendorCollectionViaPurchaseCost)
            entity = Nothing
            If Not MarkedForDeletion Then
                entity = _account
            End If
            info.AddValue("_account", entity)
            info.AddValue("_accountReturnsNewIfNotFound", _accountReturnsNewIfNotFound)
            info.AddValue("_alwaysFetchAccount", _alwaysFetchAccount)
            info.AddValue("_alreadyFetchedAccount", _alreadyFetchedAccount)


            ' __LLBLGENPRO_USER_CODE_REGION_START GetObjectInfo
            ' __LLBLGENPRO_USER_CODE_REGION_END
            MyBase.GetObjectData(info, context)
        End Sub

        ''' <summary>
        ''' Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.
        ''' </summary>
        ''' <param name="propertyName">Name of the property.</param>
        ''' <param name="entity">Entity to set as an related entity</param>
        ''' <remarks>Used by prefetch path logic.</remarks>
        <EditorBrowsableAttribute(EditorBrowsableState.Never)> _
        Public Overrides Sub SetRelatedEntityProperty(ByVal propertyName As String, ByVal entity As IEntity)
            Select Case propertyName
                Case "Account"
                    _alreadyFetchedAccount = True
                    ' Going through the Account property, rather than assigning the field, lets
                    ' the setter wire the relation on both sides.
                    Me.Account = CType(entity, AccountEntity)
                Case "PurchaseCost"
                    ' The flag is set even when entity is Nothing. A prefetch that found no rows
                    ' still stops a later lazy load from querying again.
                    _alreadyFetchedPurchaseCost = True
                    If entity IsNot Nothing Then
                        Me.PurchaseCost.Add(CType(entity, PurchaseCostEntity))
                    End If
                Case "CurrencyCollectionViaPurchaseCost"
                    _alreadyFetchedCurrencyCollectionViaPurchaseCost = True
                    If entity IsNot Nothing Then
                        Me.CurrencyCollectionViaPurchaseCost.Add(CType(entity, CurrencyEntity))
                    End If
                Case "PurchaseCollectionViaPurchaseCost"
                    _alreadyFetchedPurchaseCollectionViaPurchaseCost = True
                    If entity IsNot Nothing Then
                        Me.PurchaseCollectionViaPurchaseCost.Add(CType(entity, PurchaseEntity))
                    End If
                Case "VendorCollectionViaPurchaseCost"
                    _alreadyFetchedVendorCollectionViaPurchaseCost = True
                    If entity IsNot Nothing Then
                        Me.VendorCollectionViaPurchaseCost.Add(CType(entity, VendorEntity))
                    End If
                Case Else
            End Select
        End Sub

        ''' <summary>
        ''' Sets the related entity property to the entity specified. If the property is a collection, it will add the entity specified to that collection.
        ''' </summary>
        ''' <param name="relatedEntity">Related entity to set as an related entity</param>
        ''' <param name="fieldName">Name of the related entity.</param>
        ''' <remarks>Used by set related in property.</remarks>
        <EditorBrowsableAttribute(EditorBrowsableState.Never)> _
        Public Overrides Sub SetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String)
            Select Case fieldName
                Case "Account"
                    SetupSyncAccount(relatedEntity)
                Case "PurchaseCost"
                    ' The entity is added to the field directly, not through the PurchaseCost
                    ' property. Calling that property could start a lazy fetch while the relation
                    ' is being set up. Only Account and PurchaseCost are handled here; the m:n
                    ' collections are not.
                    _purchaseCost.Add(CType(relatedEntity, PurchaseCostEntity))
                Case Else
            End Select
        End Sub

        ''' <summary>
        ''' Unsets the related entity property. If the property is a collection, it will remove the entity specified from that collection.
        ''' </summary>
        ''' <param name="relatedEntity">The related entity to unset</param>
        ''' <param name="fieldName">The property which the related entity is set to.</param>
        <EditorBrowsableAttribute(EditorBrowsableState.Never)> _
        Public Overrides Sub UnsetRelatedEntity(ByVal relatedEntity As IEntity, ByVal fieldName As String, ByVal signalRelatedEntityManyToOne As Boolean)
            Select Case fieldName
                Case "Account"
                    ' The call comes from the account side, so it is not signalled back, which
                    ' would recurse into this method. StrAccountId is reset because the relation
                    ' is being removed.
                    DesetupSyncAccount(False, True)
                Case "PurchaseCost"
                    PerformRelatedEntityRemoval(_purchaseCost, relatedEntity, signalRelatedEntityManyToOne)
                Case Else
            End Select
        End Sub

        ''' <summary>
        ''' Gets a list of all entities of a type which depend on the current entity instance and are fetched using the foreign key fields in those entities. 
        ''' </summary>
        ''' <returns>List of all entities of a type which depend on the current entity instance and are fetched using the foreign key fields in those entities.</returns>
        Public Overrides Function GetDependingRelatedEntities() As List(Of IEntity)
            ' No entity here refers back to this one through a single m:1 reference, so the list
            ' is always empty. PurchaseCost rows are reported through GetMemberEntityCollections
            ' instead.
            Dim toReturn As List(Of IEntity) = New List(Of IEntity)()
            Return toReturn
        End Function

        ''' <summary>
        ''' Gets a list of all entities of a type on which this entity depends and are fetched using foreign key fields in this entity.
        ''' </summary>
        ''' <returns>List of all entities of a type on which this entity depends.</returns>
        Public Overrides Function GetDependentRelatedEntities() As List(Of IEntity)
            Dim toReturn As List(Of IEntity) = New List(Of IEntity)()
            ' The account is reported because this entity refers to it through StrAccountId. When
            ' none is set, the list is empty.
            If _account IsNot Nothing Then
                toReturn.Add(_account)
            End If
            Return toReturn
        End Function

        ''' <summary>
        ''' Gets a list of all entity collections which contain related entities related to this entity.
        ''' </summary>
        ''' <returns>List of all entity collections which contain related entities related to this entity.</returns>
        Public Overrides Function GetMemberEntityCollections() As List(Of IEntityCollection)
            Dim toReturn As List(Of IEntityCollection) = New List(Of IEntityCollection)()
            ' Only the one-to-many PurchaseCost collection is reported. The three m:n collections
            ' are views reached through PurchaseCost and are not listed.
            toReturn.Add(_purchaseCost)
            Return toReturn
        End Function

#Region "Custom Entity code"

        ''' <summary>
        ''' Fetches the entity's content from the persistent storage given the primary key values of the entity. 
        ''' </summary>
        Public Function FetchUsingPK(ByVal strPurchaseCostTypeId As String) As Boolean
            Return FetchUsingPK(strPurchaseCostTypeId, Nothing, Nothing, Nothing)
        End Function

        ''' <summary>
        ''' Fetches the entity's content from the persistent storage given the primary key values of the entity and a prefetchPath to follow to prefetch related entities
        ''' </summary>
        Public Function FetchUsingPK(ByVal strPurchaseCostTypeId As String, ByVal prefetchPathToUse As IPrefetchPath) As Boolean
            Return FetchUsingPK(strPurchaseCostTypeId, prefetchPathToUse, Nothing, Nothing)
        End Function

        ''' <summary>
        ''' Fetches the entity's content from the persistent storage given the primary key values of the entity using a custom context object.
        ''' </summary>
        Public Function FetchUsingPK(ByVal strPurchaseCostTypeId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context) As Boolean
            ' Every FetchUsingPK overload ends in Fetch. Unused options are passed as Nothing.
            Return Fetch(strPurchaseCostTypeId, prefetchPathToUse, contextToUse, Nothing)
        End Function

        ''' <summary>
        ''' Fetches the entity's content from the persistent storage given the primary key values of this entity, the PrefetchPath to use for prefetching related entities and a custom Context object 
        ''' and ExcludeIncludeFieldsList specifying which fields to include or exclude in the fetch query. 
        ''' </summary>
        Public Function FetchUsingPK(ByVal strPurchaseCostTypeId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
            Return Fetch(strPurchaseCostTypeId, prefetchPathToUse, contextToUse, excludedIncludedFields)
        End Function

        ''' <summary>
        ''' Refetches the entity from the persistent storage. If the enitty is new, the entity is not refetched and false is returned.
        ''' </summary>
        ''' <returns>true if succeeded, false otherwise</returns>
        Public Overrides Function Refetch() As Boolean
            ' The refetch uses the key currently in the entity. If StrPurchaseCostTypeId was
            ' changed in memory, the row for the new value is loaded.
            Return Fetch(StrPurchaseCostTypeId, Nothing, Nothing, Nothing)
        End Function

#End Region

#Region "Custom Methods"
        ''' <summary>
        ''' Tests the original value of a field to see if it is null.
        ''' </summary>
        ''' <param name="fieldIndex">the index of the field in the Fields collection</param>
        ''' <returns>true if the original value of the field is null, false otherwise</returns>
        Public Function TestOriginalFieldValueForNull(ByVal fieldIndex As PurchaseCostTypeFieldIndex) As Boolean
            Return Fields(fieldIndex).IsNull
        End Function

        ''' <summary>
        ''' Tests the current value of a field to see if it is null.
        ''' </summary>
        ''' <param name="fieldIndex">the index of the field in the Fields collection</param>
        ''' <returns>true if the current value of the field is null, false otherwise</returns>
        Public Function TestCurrentFieldValueForNull(ByVal fieldIndex As PurchaseCostTypeFieldIndex) As Boolean
            Return CheckIfCurrentFieldValueIsNull(fieldIndex)
        End Function
#End Region

#Region "Custom Methods for relations"

        ''' <summary>
        ''' Gets all relations of the PurchaseCostTypeEntity as a list of IEntityRelation objects.
        ''' </summary>
        ''' <returns>a list of IEntityRelation objects</returns>
        Public Overrides Function GetAllRelations() As List(Of IEntityRelation)
            Return New PurchaseCostTypeRelations().GetAllRelations()
        End Function


        ''' <summary>Retrieves all related entities of type 'PurchaseCostEntity' using the relation the related entity uses to reference this entity. If the entities weren't 
        ''' already loaded, they will be loaded into this entity. The loaded collection is returned.</summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection of the entity and will refetch all entities from the persistent storage</param>
        ''' <returns>Collection with the related entities</returns>
        Public Function GetMultiPurchaseCost(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCostCollection
            ' The collection's current factory is passed on. The three-argument overload replaces
            ' the factory only when a non-null one is given, so earlier custom factories are kept.
            Return GetMultiPurchaseCost(forceFetch, _purchaseCost.EntityFactoryToUse, Nothing)
        End Function

        ''' <summary>Retrieves all related entities of type 'PurchaseCostEntity' using the relation the related entity uses to reference this entity. If the entities weren't 
        ''' already loaded, they will be loaded into this entity. The loaded collection is returned.</summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection of the entity and will refetch all entities from the persistent storage</param>
        ''' <param name="entityFactoryToUse">The factory to use instead of the default factory, to obtain the related entities.</param>
        ''' <returns>Collection with the related entities</returns>
        Public Function GetMultiPurchaseCost(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCostCollection
            Return GetMultiPurchaseCost(forceFetch, entityFactoryToUse, Nothing)
        End Function

        ''' <summary>Retrieves all related entities of type 'PurchaseCostEntity' using the relation the related entity uses to reference this entity. If the entities weren't 
        ''' already loaded, they will be loaded into this entity. The loaded collection is returned.</summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection of the entity and will refetch all entities from the persistent storage</param>
        ''' <param name="Filter">Extra filter to limit the entities returned.</param>
        ''' <returns>Collection with the related entities</returns>
        Public Function GetMultiPurchaseCost(ByVal forceFetch As Boolean, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCostCollection
            Return GetMultiPurchaseCost(forceFetch, _purchaseCost.EntityFactoryToUse, Filter)
        End Function

        ''' <summary>Retrieves all related entities of type 'PurchaseCostEntity' using the relation the related entity uses to reference this entity. If the entities weren't 
        ''' already loaded, they will be loaded into this entity. The loaded collection is returned.</summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection of the entity and will refetch all entities from the persistent storage</param>
        ''' <param name="entityFactoryToUse">The factory to use instead of the default factory, to obtain the related entities.</param>
        ''' <param name="Filter">Extra filter to limit the entities returned.</param>
        ''' <returns>Collection with the related entities</returns>
        Public Overridable Function GetMultiPurchaseCost(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory, ByVal Filter As IPredicateExpression) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCostCollection
            ' No database access happens while serializing, deserializing or in design mode. In
            ' those states the getter returns whatever the collection already holds, possibly
            ' empty. Without this guard a serializer reading the PurchaseCost property would start
            ' queries.
            If (Not _alreadyFetchedPurchaseCost Or forceFetch Or _alwaysFetchPurchaseCost) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
                ' If not in transaction or lazy transaction and already fetched, don't fetch if there isn't a filter. Otherwise always go to the database to get the latest changes. 
                ' (to prevent mismatches with the also cached other end of the relations.)
                If Me.ParticipatesInTransaction AndAlso Not _purchaseCost.ParticipatesInTransaction Then
                    ' The collection is enlisted in this entity's transaction before querying. The
                    ' read then runs on the same connection and sees changes made earlier in that
                    ' transaction.
                    Me.Transaction.Add(_purchaseCost)
                End If
                ' Without forceFetch the collection is not cleared before the query. Fetched rows
                ' are merged with entities already held, including unsaved ones. With forceFetch
                ' the in-memory contents are discarded first.
                _purchaseCost.SuppressClearInGetMulti = Not forceFetch
                If entityFactoryToUse IsNot Nothing Then
                    _purchaseCost.EntityFactoryToUse = entityFactoryToUse
                End If
                ' This entity is passed in the third argument position, which limits the query to
                ' PurchaseCost rows whose StrPurchaseCostTypeId points here. The other relation
                ' arguments are Nothing, so they add no filter. Filter, when given, narrows the
                ' result further.
                _purchaseCost.GetMultiManyToOne(Nothing, Nothing, Me, Nothing, Filter)
                ' The suppression is reset after every fetch so that later direct GetMulti calls
                ' on the collection behave as normal and clear it first.
                _purchaseCost.SuppressClearInGetMulti = False
                _alreadyFetchedPurchaseCost = True
            End If
            Return _purchaseCost
        End Function

        ''' <summary> Sets the collection parameters for the collection for 'PurchaseCost'. These settings will be taken into account
        ''' when the property PurchaseCost is requested or GetMultiPurchaseCost is called.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting of the resultset when retrieved from the persistent storage.</param>
        Public Overridable Sub SetCollectionParametersPurchaseCost(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            ' set the parameters on the container collection class 
            _purchaseCost.SortClauses=(sortClauses)
            ' These settings stay on the collection and apply to every later lazy or forced fetch,
            ' not just the next one.
            _purchaseCost.MaxNumberOfItemsToReturn=(maxNumberOfItemsToReturn)
        End Sub


        ''' <summary>Retrieves all related entities of type 'CurrencyEntity' using a relation of type 'm:n' (PurchaseCostType->PurchaseCost->Currency). The relation is:
        ''' PurchaseCostTypeEntity.StrPurchaseCostTypeId ->
        ''' PurchaseCostEntity.StrPurchaseCostTypeId ->
        ''' CurrencyEntity.StrCurrencyId
        ''' </summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection of the entity and will refetch all entities from the persistent storage</param>
        ''' <returns>Collection with the related entities</returns>
        Public Function GetMultiCurrencyCollectionViaPurchaseCost(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
            ' As with PurchaseCost, the collection's existing factory is kept unless the caller
            ' gives another.
            Return GetMultiCurrencyCollectionViaPurchaseCost(forceFetch, _currencyCollectionViaPurchaseCost.EntityFactoryToUse)
        End Function

        ''' <summary>Retrieves all related entities of type 'CurrencyEntity' using a relation of type 'm:n' (PurchaseCostType->PurchaseCost->Currency). The relation is:
        ''' PurchaseCostTypeEntity.StrPurchaseCostTypeId ->
        ''' PurchaseCostEntity.StrPurchaseCostTypeId ->
        ''' CurrencyEntity.StrCurrencyId
        ''' </summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection of the entity and will refetch all entities from the persistent storage</param>
        ''' <param name="entityFactoryToUse">The factory to use instead of the default factory, to obtain the related entities.</param>
        ''' <returns>Collection with the related entities</returns>
        Public Overridable Function GetMultiCurrencyCollectionViaPurchaseCost(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
            If (Not _alreadyFetchedCurrencyCollectionViaPurchaseCost Or forceFetch Or _alwaysFetchCurrencyCollectionViaPurchaseCost) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
                ' If not in transaction or lazy transaction and already fetched, don't fetch. Otherwise always go to the database to get the latest changes.
                ' (to prevent mismatches with the also cached other end of the relations.)
                If Me.ParticipatesInTransaction AndAlso Not _currencyCollectionViaPurchaseCost.ParticipatesInTransaction Then
                    Me.Transaction.Add(_currencyCollectionViaPurchaseCost)
                End If
                Dim filter As IPredicateExpression = New PredicateExpression()
                ' The alias "PurchaseCostTypeEntity__" must equal the start alias used for this
                ' relation in GetRelationsForField. Otherwise the predicate refers to a table that
                ' is not in the join. The filter value is the current StrPurchaseCostTypeId, so a
                ' new entity with no key set gets nothing useful back.
                filter.Add(New FieldCompareValuePredicate(PurchaseCostTypeFields.StrPurchaseCostTypeId, ComparisonOperator.Equal, StrPurchaseCostTypeId, "PurchaseCostTypeEntity__"))
                _currencyCollectionViaPurchaseCost.SuppressClearInGetMulti = Not forceFetch
                If entityFactoryToUse IsNot Nothing Then
                    _currencyCollectionViaPurchaseCost.EntityFactoryToUse = entityFactoryToUse
                End If
                ' The related rows are read with a join through PurchaseCost using the relations
                ' built for this field name.
                _currencyCollectionViaPurchaseCost.GetMulti(filter, GetRelationsForField("CurrencyCollectionViaPurchaseCost"))
                _currencyCollectionViaPurchaseCost.SuppressClearInGetMulti = False
                _alreadyFetchedCurrencyCollectionViaPurchaseCost = True
            End If
            Return _currencyCollectionViaPurchaseCost
        End Function

        ''' <summary> Sets the collection parameters for the collection for 'CurrencyCollectionViaPurchaseCost'. These settings will be taken into account
        ''' when the property CurrencyCollectionViaPurchaseCost is requested or GetMultiCurrencyCollectionViaPurchaseCost is called.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting of the resultset when retrieved from the persistent storage.</param>
        Public Overridable Sub SetCollectionParametersCurrencyCollectionViaPurchaseCost(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            ' set the parameters on the container collection class 
            _currencyCollectionViaPurchaseCost.SortClauses=(sortClauses)
            _currencyCollectionViaPurchaseCost.MaxNumberOfItemsToReturn=(maxNumberOfItemsToReturn)
        End Sub


        ''' <summary>Retrieves all related entities of type 'PurchaseEntity' using a relation of type 'm:n' (PurchaseCostType->PurchaseCost->Purchase). The relation is:
        ''' PurchaseCostTypeEntity.StrPurchaseCostTypeId ->
        ''' PurchaseCostEntity.StrPurchaseCostTypeId ->
        ''' PurchaseEntity.StrPurchaseId
        ''' </summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection of the entity and will refetch all entities from the persistent storage</param>
        ''' <returns>Collection with the related entities</returns>
        Public Function GetMultiPurchaseCollectionViaPurchaseCost(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCollection
            Return GetMultiPurchaseCollectionViaPurchaseCost(forceFetch, _purchaseCollectionViaPurchaseCost.EntityFactoryToUse)
        End Function

        ''' <summary>Retrieves all related entities of type 'PurchaseEntity' using a relation of type 'm:n' (PurchaseCostType->PurchaseCost->Purchase). The relation is:
        ''' PurchaseCostTypeEntity.StrPurchaseCostTypeId ->
        ''' PurchaseCostEntity.StrPurchaseCostTypeId ->
        ''' PurchaseEntity.StrPurchaseId
        ''' </summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection of the entity and will refetch all entities from the persistent storage</param>
        ''' <param name="entityFactoryToUse">The factory to use instead of the default factory, to obtain the related entities.</param>
        ''' <returns>Collection with the related entities</returns>
        Public Overridable Function GetMultiPurchaseCollectionViaPurchaseCost(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.PurchaseCollection
            If (Not _alreadyFetchedPurchaseCollectionViaPurchaseCost Or forceFetch Or _alwaysFetchPurchaseCollectionViaPurchaseCost) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
                ' If not in transaction or lazy transaction and already fetched, don't fetch. Otherwise always go to the database to get the latest changes.
                ' (to prevent mismatches with the also cached other end of the relations.)
                If Me.ParticipatesInTransaction AndAlso Not _purchaseCollectionViaPurchaseCost.ParticipatesInTransaction Then
                    Me.Transaction.Add(_purchaseCollectionViaPurchaseCost)
                End If
                Dim filter As IPredicateExpression = New PredicateExpression()
                filter.Add(New FieldCompareValuePredicate(PurchaseCostTypeFields.StrPurchaseCostTypeId, ComparisonOperator.Equal, StrPurchaseCostTypeId, "PurchaseCostTypeEntity__"))
                _purchaseCollectionViaPurchaseCost.SuppressClearInGetMulti = Not forceFetch
                If entityFactoryToUse IsNot Nothing Then
                    _purchaseCollectionViaPurchaseCost.EntityFactoryToUse = entityFactoryToUse
                End If
                _purchaseCollectionViaPurchaseCost.GetMulti(filter, GetRelationsForField("PurchaseCollectionViaPurchaseCost"))
                _purchaseCollectionViaPurchaseCost.SuppressClearInGetMulti = False
                _alreadyFetchedPurchaseCollectionViaPurchaseCost = True
            End If
            Return _purchaseCollectionViaPurchaseCost
        End Function

        ''' <summary> Sets the collection parameters for the collection for 'PurchaseCollectionViaPurchaseCost'. These settings will be taken into account
        ''' when the property PurchaseCollectionViaPurchaseCost is requested or GetMultiPurchaseCollectionViaPurchaseCost is called.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting of the resultset when retrieved from the persistent storage.</param>
        Public Overridable Sub SetCollectionParametersPurchaseCollectionViaPurchaseCost(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            ' set the parameters on the container collection class 
            _purchaseCollectionViaPurchaseCost.SortClauses=(sortClauses)
            _purchaseCollectionViaPurchaseCost.MaxNumberOfItemsToReturn=(maxNumberOfItemsToReturn)
        End Sub


        ''' <summary>Retrieves all related entities of type 'VendorEntity' using a relation of type 'm:n' (PurchaseCostType->PurchaseCost->Vendor). The relation is:
        ''' PurchaseCostTypeEntity.StrPurchaseCostTypeId ->
        ''' PurchaseCostEntity.StrPurchaseCostTypeId ->
        ''' VendorEntity.StrVendorId
        ''' </summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection of the entity and will refetch all entities from the persistent storage</param>
        ''' <returns>Collection with the related entities</returns>
        Public Function GetMultiVendorCollectionViaPurchaseCost(ByVal forceFetch As Boolean) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection
            Return GetMultiVendorCollectionViaPurchaseCost(forceFetch, _vendorCollectionViaPurchaseCost.EntityFactoryToUse)
        End Function

        ''' <summary>Retrieves all related entities of type 'VendorEntity' using a relation of type 'm:n' (PurchaseCostType->PurchaseCost->Vendor). The relation is:
        ''' PurchaseCostTypeEntity.StrPurchaseCostTypeId ->
        ''' PurchaseCostEntity.StrPurchaseCostTypeId ->
        ''' VendorEntity.StrVendorId
        ''' </summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory collection of the entity and will refetch all entities from the persistent storage</param>
        ''' <param name="entityFactoryToUse">The factory to use instead of the default factory, to obtain the related entities.</param>
        ''' <returns>Collection with the related entities</returns>
        Public Overridable Function GetMultiVendorCollectionViaPurchaseCost(ByVal forceFetch As Boolean, ByVal entityFactoryToUse As IEntityFactory) As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection
            If (Not _alreadyFetchedVendorCollectionViaPurchaseCost Or forceFetch Or _alwaysFetchVendorCollectionViaPurchaseCost) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
                ' If not in transaction or lazy transaction and already fetched, don't fetch. Otherwise always go to the database to get the latest changes.
                ' (to prevent mismatches with the also cached other end of the relations.)
                If Me.ParticipatesInTransaction AndAlso Not _vendorCollectionViaPurchaseCost.ParticipatesInTransaction Then
                    Me.Transaction.Add(_vendorCollectionViaPurchaseCost)
                End If
                Dim filter As IPredicateExpression = New PredicateExpression()
                filter.Add(New FieldCompareValuePredicate(PurchaseCostTypeFields.StrPurchaseCostTypeId, ComparisonOperator.Equal, StrPurchaseCostTypeId, "PurchaseCostTypeEntity__"))
                _vendorCollectionViaPurchaseCost.SuppressClearInGetMulti = Not forceFetch
                If entityFactoryToUse IsNot Nothing Then
                    _vendorCollectionViaPurchaseCost.EntityFactoryToUse = entityFactoryToUse
                End If
                _vendorCollectionViaPurchaseCost.GetMulti(filter, GetRelationsForField("VendorCollectionViaPurchaseCost"))
                _vendorCollectionViaPurchaseCost.SuppressClearInGetMulti = False
                _alreadyFetchedVendorCollectionViaPurchaseCost = True
            End If
            Return _vendorCollectionViaPurchaseCost
        End Function

        ''' <summary> Sets the collection parameters for the collection for 'VendorCollectionViaPurchaseCost'. These settings will be taken into account
        ''' when the property VendorCollectionViaPurchaseCost is requested or GetMultiVendorCollectionViaPurchaseCost is called.</summary>
        ''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
        ''' <param name="sortClauses">The order by specifications for the sorting of the resultset when retrieved from the persistent storage.</param>
        Public Overridable Sub SetCollectionParametersVendorCollectionViaPurchaseCost(ByVal maxNumberOfItemsToReturn As Long, ByVal sortClauses As ISortExpression)
            ' set the parameters on the container collection class 
            _vendorCollectionViaPurchaseCost.SortClauses=(sortClauses)
            _vendorCollectionViaPurchaseCost.MaxNumberOfItemsToReturn=(maxNumberOfItemsToReturn)
        End Sub


        ''' <summary> Retrieves related entity of type 'AccountEntity', using a relation of type 'm:1'. If the entity wasn't already loaded, it will be loaded into this entity. The entity loaded will be returned. </summary>
        ''' <returns>A fetched entity of type 'AccountEntity' which is related to this entity.</returns>
        Public Overridable Function GetSingleAccount() As AccountEntity
            Return GetSingleAccount(False)
        End Function


        ''' <summary>Retrieves related entity of type 'AccountEntity', using a relation of type 'm:1'. If the entity wasn't already loaded, it will be loaded into this entity. The entity loaded will be returned.</summary>
        ''' <param name="forceFetch">if true, it will discard any changes currently in the in-memory entity and will refetch the entity from the persistent storage</param>
        ''' <returns>A fetched entity of type 'AccountEntity' which is related to this entity.</returns>
        Public Overridable Function GetSingleAccount(ByVal forceFetch As Boolean) As AccountEntity
            If (Not _alreadyFetchedAccount Or forceFetch Or _alwaysFetchAccount) AndAlso Not IsSerializing AndAlso Not IsDeserializing AndAlso Not InDesignMode Then
                ' Whether the lazy load may run is decided by the base class for this relation.
                ' When it may not, no query is made and the in-memory value is kept or replaced as
                ' decided below.
                Dim performLazyLoading As Boolean = CheckIfLazyLoadingShouldOccur(PurchaseCostTypeEntityBase.Relations.AccountEntityUsingStrAccountId)
                Dim newEntity As AccountEntity = New AccountEntity()
                If Me.ParticipatesInTransaction Then
                    Me.Transaction.Add(newEntity)
                End If
                Dim fetchResult As Boolean = False
                If performLazyLoading Then
                    fetchResult = newEntity.FetchUsingPK(StrAccountId)
                End If
                If fetchResult Then
                    If Me.ActiveContext IsNot Nothing Then
                        ' Inside a context, the fetched copy is swapped for the instance the
                        ' context already tracks for that account. This keeps one object per
                        ' account key across entities sharing the context.
                        newEntity=CType(Me.ActiveContext.Get(newEntity), AccountEntity)
                    End If
                    Me.Account = newEntity
                Else
                    If _accountReturnsNewIfNotFound Then
                        ' If lazy loading ran and found nothing, the current account is replaced
                        ' by the empty entity. If lazy loading was not allowed, an account already
                        ' held in memory is kept, and the placeholder only fills an empty slot.
                        If performLazyLoading OrElse ( Not performLazyLoading AndAlso _account Is Nothing) Then
                            Me.Account = newEntity
                        End If
                    Else
                        ' With AccountReturnsNewIfNotFound set to False, a miss clears the
                        ' relation. This also happens when lazy loading was skipped, so an account
                        ' set in memory is dropped on the next read.
                        Me.Account = Nothing
                    End If
                End If
                ' The flag only records a successful fetch. After a miss, the next Account access
                ' queries the database again, even when an empty placeholder entity has been
                ' assigned.
                _alreadyFetchedAccount = fetchResult
                If Me.ParticipatesInTransaction AndAlso Not fetchResult Then
                    ' The temporary AccountEntity joined the transaction only so the fetch could
                    ' run in it. After a miss it is taken out again, so the transaction does not
                    ' keep an entity that was never loaded.
                    Me.Transaction.Remove(newEntity)
                End If
            End If
            Return _account
        End Function

#End Region


        ''' <summary>
        ''' Adds the internals to the passed context. The current list is cleared, followed by the current member objects.\
        ''' </summary>
        Protected Overrides Sub AddInternalsToContext()
            _purchaseCost.ActiveContext=Me.ActiveContext
            _currencyCollectionViaPurchaseCost.ActiveContext=Me.ActiveContext
            _purchaseCollectionViaPurchaseCost.ActiveContext=Me.ActiveContext
            _vendorCollectionViaPurchaseCost.ActiveContext=Me.ActiveContext
            If _account IsNot Nothing Then
                _account.ActiveContext=Me.ActiveContext
            End If
        End Sub

        ''' <summary>
        ''' Performs the insert of a new entity into the persistent storage. The Primary Key fields which have been marked as 'to be generated by the persistent storage' (auto-increment for example) will be refetched on Save(). 
        ''' Retrieve these values in code after the Save() call by reading the values of the PK fields in the EntityFields collection. Any default values which were set are updated which can be fetched by reading the EntityFields collection.
        ''' </summary>
        ''' <remarks>Should not be used in user code.</remarks>
        Protected Overrides Function InsertEntity() As Boolean
            ' The insert runs in the entity's current transaction, if any, and writes the values
            ' held in Fields.
            Dim dao As PurchaseCostTypeDAO = DirectCast(CreateDAOInstance(), PurchaseCostTypeDAO)
            Return dao.AddNew(Fields, Transaction)
        End Function

        ''' <summary>
        ''' Updates the currently loaded entity in the persistent storage.
        ''' </summary>
        ''' <remarks>Should not be used in user code.</remarks>
        Protected Overrides Function UpdateEntity() As Boolean
            Dim dao As PurchaseCostTypeDAO = DirectCast(CreateDAOInstance(), PurchaseCostTypeDAO)
            Return dao.UpdateExisting(Fields, Transaction)
        End Function

        ''' <summary>
        ''' Updates the currently loaded entity in the persistent storage. Doesn't update if the specified updateRestriction fails.
        ''' </summary>
        ''' <param name="updateRestriction">Update restriction predicate to apply before the update query.</param>
        ''' <remarks>Should not be used in user code.</remarks>
        Protected Overrides Function UpdateEntity(ByVal updateRestriction As IPredicate) As Boolean
            Dim dao As PurchaseCostTypeDAO = DirectCast(CreateDAOInstance(), PurchaseCostTypeDAO)
            ' The row is updated only when updateRestriction also matches it.
            Return dao.UpdateExisting(Fields, Transaction, updateRestriction)
        End Function

        ''' <summary>
        ''' Initializes the class members - should be called immediately after the construction of this object, inside Ctors.
        ''' </summary>
        Protected Overridable Sub InitClassEmpty(ByVal validatorToUse As IValidator)
            OnInitializing()
            Fields = CreateFields()
            ' An empty instance is always new, so Save inserts it.
            IsNew = True
            Validator = validatorToUse

            ' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty
            ' __LLBLGENPRO_USER_CODE_REGION_END

            InitClassMembers()


            ' __LLBLGENPRO_USER_CODE_REGION_START InitClassEmpty2
            ' __LLBLGENPRO_USER_CODE_REGION_END

            OnInitialized()
        End Sub

        Protected Overridable Function CreateFields() As IEntityFields
            Return EntityFieldsFactory.CreateEntityFieldsObject(EntityType.PurchaseCostTypeEntity)
        End Function

        ''' <summary>
        ''' Creates a new transaction object
        ''' </summary>
        ''' <param name="levelOfIsolation">The level of isolation.</param>
        ''' <param name="name">The name.</param>
        ''' <returns></returns>
        Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As IsolationLevel, ByVal name As String) As ITransaction
            Return New Transaction(levelOfIsolation, name)
        End Function

        Protected Overrides Function CreateTypeDefaultValueProvider() As ITypeDefaultValue
            Return New TypeDefaultValue()
        End Function


#Region "Included code"

#End Region

        ''' <summary>
        ''' Returns the related data for this entity, i.e.: all related entities in m:1 and 1:1 relations. This method is used by the DataPortal to send related data to the client.
        ''' </summary>
        ''' <returns>a list of entities with their related entities loaded.</returns>
        Public Overrides Function GetRelatedData() As Dictionary(Of String, Object)
            Dim toReturn As Dictionary(Of String, Object) = New Dictionary(Of String, Object)()
            ' Both the account and the related collections are returned, and they may be Nothing
            ' or empty when nothing has been fetched yet.
            toReturn.Add("Account", _account)
            toReturn.Add("PurchaseCost", _purchaseCost)
            toReturn.Add("CurrencyCollectionViaPurchaseCost", _currencyCollectionViaPurchaseCost)
            toReturn.Add("PurchaseCollectionViaPurchaseCost", _purchaseCollectionViaPurchaseCost)
            toReturn.Add("VendorCollectionViaPurchaseCost", _vendorCollectionViaPurchaseCost)

            Return toReturn
        End Function

        ''' <summary>
        ''' Initializes the class with the passed in PK values, validator and prefetch path to use by the fetch
        ''' </summary>
        Protected Overridable Sub InitClassFetch(ByVal strPurchaseCostTypeId As String, ByVal validator As IValidator, ByVal prefetchPathToUse As IPrefetchPath)
            OnInitializing()
            Me.Validator = validator
            ' Members are created before Fields here, but after them in InitClassEmpty. Both must
            ' exist before Fetch, because a prefetch path fills the member collections.
            InitClassMembers()
            Fields = CreateFields()

            ' __LLBLGENPRO_USER_CODE_REGION_START InitClassFetch
            ' __LLBLGENPRO_USER_CODE_REGION_END

            Dim wasSuccessful As Boolean = Fetch(strPurchaseCostTypeId, prefetchPathToUse, Nothing, Nothing)
            ' When no row matches the key, the instance stays new. A later Save then inserts a row
            ' with that key instead of updating one.
            IsNew = Not wasSuccessful

            ' __LLBLGENPRO_USER_CODE_REGION_START InitClassFetch2
            ' __LLBLGENPRO_USER_CODE_REGION_END

            OnInitialized()
        End Sub

        ''' <summary>
        ''' Initializes the class members
        ''' </summary>
        Private Sub InitClassMembers()
            _purchaseCost = New PurchaseCostCollection(New PurchaseCostEntityFactory())
            ' The name "PurchaseCostType" is the same one used with SetRelatedEntity and
            ' UnsetRelatedEntity for this relation. It ties added PurchaseCost entities back to
            ' this instance.
            _purchaseCost.SetContainingEntityInfo(Me, "PurchaseCostType")

            _alwaysFetchPurchaseCost = False
            _alreadyFetchedPurchaseCost = False
            _currencyCollectionViaPurchaseCost = New CurrencyCollection(New CurrencyEntityFactory())

            _alwaysFetchCurrencyCollectionViaPurchaseCost = False
            _alreadyFetchedCurrencyCollectionViaPurchaseCost = False
            _purchaseCollectionViaPurchaseCost = New PurchaseCollection(New PurchaseEntityFactory())

            _alwaysFetchPurchaseCollectionViaPurchaseCost = False
            _alreadyFetchedPurchaseCollectionViaPurchaseCost = False
            _vendorCollectionViaPurchaseCost = New VendorCollection(New VendorEntityFactory())

            _alwaysFetchVendorCollectionViaPurchaseCost = False
            _alreadyFetchedVendorCollectionViaPurchaseCost = False
            _account = Nothing
            ' The default is True, so the Account getter returns a new, empty AccountEntity rather
            ' than Nothing when StrAccountId matches no row.
            _accountReturnsNewIfNotFound = True
            _alwaysFetchAccount = False
            _alreadyFetchedAccount = False


            ' Dependency injection runs after the defaults above are assigned, so injected values
            ' are not overwritten by them.
            PerformDependencyInjection()

            ' __LLBLGENPRO_USER_CODE_REGION_START InitClassMembers
            ' __LLBLGENPRO_USER_CODE_REGION_END

            OnInitClassMembersComplete()
        End Sub

        ''' <summary>
        ''' Sets up the custom property hashtables.
        ''' </summary>
        Private Shared Sub SetupCustomPropertyHashtables()
            _customProperties = New Dictionary(Of String, String)()
            _fieldsCustomProperties = New Dictionary(Of String, Dictionary(Of String, String))()

            Dim fieldHashtable As Dictionary(Of String, String) = Nothing
            fieldHashtable = New Dictionary(Of String, String)()
            ' One empty dictionary is added per field. The keys must match the property names so
            ' lookups by field name find an entry. No custom properties are defined for any field.
            _fieldsCustomProperties.Add("CntId", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("IntFiscalYear", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrPurchaseCostTypeId", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrDescriptionEn", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrDescriptionAr", fieldHashtable)
            fieldHashtable = New Dictionary(Of String, String)()
            _fieldsCustomProperties.Add("StrAccountId", fieldHashtable)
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

        ''' <summary>
        ''' De-setups the sync logic for member <see cref="Account"/>
        ''' </summary>
        ''' <param name="signalRelatedEntity">If set to true, it will call the SetRelatedEntity on the other entity, otherwise it won't. Default is true</param>
        ''' <param name="resetFKFields">if set to true it will also reset the FK fields pointing to the related entity.</param>
        Private Sub DesetupSyncAccount(ByVal signalRelatedEntity As Boolean, ByVal resetFKFields As Boolean)
            ' The integer array lists the FK fields to reset when resetFKFields is True. Here that
            ' is only StrAccountId.
            Me.PerformDesetupSyncRelatedEntity(_account, AddressOf OnAccountPropertyChanged, "Account", PurchaseCostTypeEntityBase.Relations.AccountEntityUsingStrAccountId, True, signalRelatedEntity, "PurchaseCostType", resetFKFields, New Integer() {CInt(PurchaseCostTypeFieldIndex.StrAccountId)})
            _account = Nothing
        End Sub

        ''' <summary>
        ''' Setups the sync logic for member <see cref="Account"/>
        ''' </summary>
        ''' <param name="relatedEntity">Instance to set as the related entity of type entityType</param>
        Private Sub SetupSyncAccount(ByVal relatedEntity As IEntity)
            ' Reassigning the same instance returns early. Without this, the desync below would
            ' reset StrAccountId and then set it again, raising change events for no real change.
            If _account Is relatedEntity Then
                Return
            End If

            ' The old account is detached first and its FK field reset, so that events from it no
            ' longer reach OnAccountPropertyChanged before the new one is wired.
            DesetupSyncAccount(True, True)
            _account = CType(relatedEntity, AccountEntity)
            Me.PerformSetupSyncRelatedEntity(_account, AddressOf OnAccountPropertyChanged, "Account", PurchaseCostTypeEntityBase.Relations.AccountEntityUsingStrAccountId, True, _alreadyFetchedAccount, New String() {})
        End Sub

        '''<summary>
        ''' Handles property changed events of the related entity of type <see cref="AccountEntity"/>
        ''' </summary>
        Private Sub OnAccountPropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
            ' Account property changes need no handling here. The handler exists so the sync setup
            ' has a delegate to attach and detach.
            Select Case e.PropertyName
                Case Else
                    ' Do nothing
            End Select
        End Sub


        ''' <summary>
        ''' Fetches the entity's content from the persistent storage using the primary key values passed, the passed prefetchPathToUse object or the prefetchpathToUse via the passed glueElements and the fieldsToFetch bitarray
        ''' </summary>
        ''' <returns>true if the entity was found and fetched, false otherwise</returns>
        Private Function Fetch(ByVal strPurchaseCostTypeId As String, ByVal prefetchPathToUse As IPrefetchPath, ByVal contextToUse As Context, ByVal excludedIncludedFields As ExcludeIncludeFieldsList) As Boolean
            Try
                ' OnFetchComplete runs in the Finally block, so it is paired with OnFetch even
                ' when the DAO throws.
                OnFetch()
                Dim dao As IDao = CreateDAOInstance()
                ' Index 2 is StrPurchaseCostTypeId, the same index its property uses. The key is
                ' forced into the current value before FetchExisting because that call reads the
                ' key from Fields. The result comes from Fields.State rather than from the DAO
                ' call, so a key with no matching row returns False and leaves the field values
                ' unfetched.
                CType(Fields(2), IEntityFieldCore).ForcedCurrentValueWrite(strPurchaseCostTypeId)
                dao.FetchExisting(Me, Transaction, prefetchPathToUse, contextToUse, excludedIncludedFields)
                Return (Fields.State = EntityState.Fetched)
            Finally
                OnFetchComplete()
            End Try
        End Function

        ''' <summary>
        ''' Creates the DAO instance for this entity type
        ''' </summary>
        ''' <returns></returns>
        Protected Overrides Function CreateDAOInstance() As IDao
            Return DAOFactory.CreatePurchaseCostTypeDAO()
        End Function

        ''' <summary>
        ''' Creates a new instance of the factory related to this entity
        ''' </summary>
        Protected Overrides Function CreateEntityFactory() As IEntityFactory
            Return New PurchaseCostTypeEntityFactory()
        End Function

#Region "Property Accessors"
        ''' <summary>
        ''' Gets a predicateexpression which can be used as filter or sort specification for queries on the actual data in the persistent storage
        ''' </summary>
        Public Shared ReadOnly Property Relations() As PurchaseCostTypeRelations
            Get
                ' A new relations object is returned on each call. Callers may set aliases on the
                ' relations they get without affecting each other.
                Return New PurchaseCostTypeRelations()
            End Get
        End Property

        ''' <summary>
        ''' Gets a predicateexpression which can be used as filter or sort specification for queries on the actual data in the persistent storage
        ''' </summary>
        Public Shared ReadOnly Property CustomProperties() As Dictionary(Of String, String)
            Get
                ' The same shared dictionary is returned to every caller without a copy, so
                ' changes made through it affect all instances.
                Return _customProperties
            End Get
        End Property


        ''' <summary> Retrieves all related entities of type 'PurchaseCostEntity' , using the relation the related entity uses to reference this entity. </summary>
        Public Shared ReadOnly Property PrefetchPathPurchaseCost() As IPrefetchPathElement
            Get
                ' The name "PurchaseCost" must match the matching Case in
                ' SetRelatedEntityProperty. Prefetched entities are handed back under that name
                ' and put into the member by it.
                Return New PrefetchPathElement(New PurchaseCostCollection(), CType(GetRelationsForField("PurchaseCost")(0), IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.PurchaseCostTypeEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.PurchaseCostEntity), 0, Nothing, Nothing, Nothing, "PurchaseCost", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.OneToMany)
            End Get
        End Property


        ''' <summary> Retrieves all related entities of type 'CurrencyEntity' which are related to this entity by traversing the relations: the recursive relation is PurchaseCostType->PurchaseCost->Currency.
        '''   in which this entity participates. </summary>
        Public Shared ReadOnly Property PrefetchPathCurrencyCollectionViaPurchaseCost() As IPrefetchPathElement
            Get
                Dim relation As IEntityRelation = PurchaseCostTypeEntityBase.Relations.PurchaseCostEntityUsingStrPurchaseCostTypeId
                ' Relations returns a new PurchaseCostTypeRelations on every call, so the aliases
                ' are set on a fresh relation object. Other callers of Relations do not see this
                ' change. The "PurchaseCost_" alias matches the intermediate alias in
                ' GetRelationsForField.
                relation.SetAliases(String.Empty, "PurchaseCost_")

                ' The third set of relations joins through PurchaseCost to Currency. The element
                ' name must match the Case in SetRelatedEntityProperty.
                Return New PrefetchPathElement(New CurrencyCollection(), relation, CInt(LORLETO.MelvoLor.DAL.EntityType.PurchaseCostTypeEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.CurrencyEntity), 0, Nothing, Nothing, GetRelationsForField("CurrencyCollectionViaPurchaseCost"), "CurrencyCollectionViaPurchaseCost", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
            End Get
        End Property


        ''' <summary> Retrieves all related entities of type 'PurchaseEntity' which are related to this entity by traversing the relations: the recursive relation is PurchaseCostType->PurchaseCost->Purchase.
        '''   in which this entity participates. </summary>
        Public Shared ReadOnly Property PrefetchPathPurchaseCollectionViaPurchaseCost() As IPrefetchPathElement
            Get
                Dim relation As IEntityRelation = PurchaseCostTypeEntityBase.Relations.PurchaseCostEntityUsingStrPurchaseCostTypeId
                relation.SetAliases(String.Empty, "PurchaseCost_")

                Return New PrefetchPathElement(New PurchaseCollection(), relation, CInt(LORLETO.MelvoLor.DAL.EntityType.PurchaseCostTypeEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.PurchaseEntity), 0, Nothing, Nothing, GetRelationsForField("PurchaseCollectionViaPurchaseCost"), "PurchaseCollectionViaPurchaseCost", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
            End Get
        End Property


        ''' <summary> Retrieves all related entities of type 'VendorEntity' which are related to this entity by traversing the relations: the recursive relation is PurchaseCostType->PurchaseCost->Vendor.
        '''   in which this entity participates. </summary>
        Public Shared ReadOnly Property PrefetchPathVendorCollectionViaPurchaseCost() As IPrefetchPathElement
            Get
                Dim relation As IEntityRelation = PurchaseCostTypeEntityBase.Relations.PurchaseCostEntityUsingStrPurchaseCostTypeId
                relation.SetAliases(String.Empty, "PurchaseCost_")

                Return New PrefetchPathElement(New VendorCollection(), relation, CInt(LORLETO.MelvoLor.DAL.EntityType.PurchaseCostTypeEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.VendorEntity), 0, Nothing, Nothing, GetRelationsForField("VendorCollectionViaPurchaseCost"), "VendorCollectionViaPurchaseCost", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToMany)
            End Get
        End Property


        ''' <summary> Retrieves the related entity of type 'AccountEntity', using the relation this entity uses to reference it. </summary>
        Public Shared ReadOnly Property PrefetchPathAccount() As IPrefetchPathElement
            Get
                ' The name "Account" routes prefetched accounts to the Account case in
                ' SetRelatedEntityProperty. That case sets _alreadyFetchedAccount.
                Return New PrefetchPathElement(New AccountCollection(), CType(GetRelationsForField("Account")(0), IEntityRelation), CInt(LORLETO.MelvoLor.DAL.EntityType.PurchaseCostTypeEntity), CInt(LORLETO.MelvoLor.DAL.EntityType.AccountEntity), 0, Nothing, Nothing, Nothing, "Account", SD.LLBLGen.Pro.ORMSupportClasses.RelationType.ManyToOne)
            End Get
        End Property


        <System.Xml.Serialization.XmlIgnoreAttribute(), Browsable(False)> _
        Public Overrides ReadOnly Property LLBLGenProEntityName() As String
            Get
                Return "PurchaseCostTypeEntity"
            End Get
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute(), Browsable(False)> _
        Public Overrides ReadOnly Property CustomPropertiesOfType() As Dictionary(Of String, String)
            Get
                Return CustomProperties
            End Get
        End Property

        Public Shared ReadOnly Property FieldsCustomProperties() As Dictionary(Of String, Dictionary(Of String, String))
            Get
                Return _fieldsCustomProperties
            End Get
        End Property

        <Browsable(False), System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Overrides ReadOnly Property FieldsCustomPropertiesOfType() As Dictionary(Of String, Dictionary(Of String, String))
            Get
                Return FieldsCustomProperties
            End Get
        End Property

        ''' <summary> The CntId property of the Entity PurchaseCostType.<br/><br/></summary>
        Public Overridable ReadOnly Property CntId() As Integer
            Get
                ' There is no setter, so CntId is only filled by a fetch and cannot be assigned
                ' from code.
                Return CType(GetValue(0, True), Integer)
            End Get
        End Property

        ''' <summary> The IntFiscalYear property of the Entity PurchaseCostType.<br/><br/></summary>
        Public Overridable Property IntFiscalYear() As Integer
            Get
                ' The indexes passed to GetValue and SetValue follow PurchaseCostTypeFieldIndex: 0
                ' is CntId and 10 is StrVer. Fetch relies on index 2 being the primary key.
                Return CType(GetValue(1, True), Integer)
            End Get
            Set
                SetValue(1, value, True)
            End Set
        End Property

        ''' <summary> The StrPurchaseCostTypeId property of the Entity PurchaseCostType.<br/><br/></summary>
        ''' <remarks>Mandatory</remarks>
        Public Overridable Property StrPurchaseCostTypeId() As String
            Get
                Return CType(GetValue(2, True), String)
            End Get
            Set
                SetValue(2, value, True)
            End Set
        End Property

        ''' <summary> The StrDescriptionEn property of the Entity PurchaseCostType.<br/><br/></summary>
        ''' <remarks>Mandatory</remarks>
        Public Overridable Property StrDescriptionEn() As String
            Get
                Return CType(GetValue(3, True), String)
            End Get
            Set
                SetValue(3, value, True)
            End Set
        End Property

        ''' <summary> The StrDescriptionAr property of the Entity PurchaseCostType.<br/><br/></summary>
        Public Overridable Property StrDescriptionAr() As String
            Get
                Return CType(GetValue(4, True), String)
            End Get
            Set
                SetValue(4, value, True)
            End Set
        End Property

        ''' <summary> The StrAccountId property of the Entity PurchaseCostType.<br/><br/></summary>
        Public Overridable Property StrAccountId() As String
            Get
                Return CType(GetValue(5, True), String)
            End Get
            Set
                SetValue(5, value, True)
            End Set
        End Property

        ''' <summary> The SintRecVer property of the Entity PurchaseCostType.<br/><br/></summary>
        ''' <remarks>Mandatory</remarks>
        Public Overridable Property SintRecVer() As Short
            Get
                Return CType(GetValue(6, True), Short)
            End Get
            Set
                SetValue(6, value, True)
            End Set
        End Property

        ''' <summary> The DtmDateEntered property of the Entity PurchaseCostType.<br/><br/></summary>
        ''' <remarks>Mandatory</remarks>
        Public Overridable Property DtmDateEntered() As DateTime
            Get
                Return CType(GetValue(7, True), DateTime)
            End Get
            Set
                SetValue(7, value, True)
            End Set
        End Property

        ''' <summary> The StrUserName property of the Entity PurchaseCostType.<br/><br/></summary>
        ''' <remarks>Mandatory</remarks>
        Public Overridable Property StrUserName() As String
            Get
                Return CType(GetValue(8, True), String)
            End Get
            Set
                SetValue(8, value, True)
            End Set
        End Property

        ''' <summary> The StrTerminalName property of the Entity PurchaseCostType.<br/><br/></summary>
        ''' <remarks>Mandatory</remarks>
        Public Overridable Property StrTerminalName() As String
            Get
                Return CType(GetValue(9, True), String)
            End Get
            Set
                SetValue(9, value, True)
            End Set
        End Property

        ''' <summary> The StrVer property of the Entity PurchaseCostType.<br/><br/></summary>
        ''' <remarks>Mandatory</remarks>
        Public Overridable Property StrVer() As String
            Get
                Return CType(GetValue(10, True), String)
            End Get
            Set
                SetValue(10, value, True)
            End Set
        End Property

        ''' <summary> Gets the related entities of type 'PurchaseCostEntity' of this entity. </summary>
        Public Overridable ReadOnly Property PurchaseCost() As PurchaseCostCollection
            Get
                ' Reading this property may query the database on first access or whenever
                ' AlwaysFetchPurchaseCost is set.
                Return GetMultiPurchaseCost(False)
            End Get
        End Property

        <Browsable(False)> _
        Public Property AlwaysFetchPurchaseCost() As Boolean
            Get
                Return _alwaysFetchPurchaseCost
            End Get
            Set(ByVal value As Boolean)
                _alwaysFetchPurchaseCost = value
            End Set
        End Property

        <Browsable(False)> _
        Public Property AlreadyFetchedPurchaseCost() As Boolean
            Get
                Return _alreadyFetchedPurchaseCost
            End Get
            Set(ByVal value As Boolean)
                ' Changing the flag from True to False clears the collection, so the next access
                ' reloads it. Setting it to True on an empty collection suppresses the lazy load,
                ' and the collection then stays empty.
                If _alreadyFetchedPurchaseCost AndAlso Not value AndAlso (_purchaseCost IsNot Nothing) Then
                    _purchaseCost.Clear()
                End If
                _alreadyFetchedPurchaseCost = value
            End Set
        End Property

        ''' <summary> Gets the related entities of type 'CurrencyEntity' which are related to this entity via a recursive many:n relation using the following relations:
        ''' PurchaseCostTypeEntity.StrPurchaseCostTypeId ->
        ''' PurchaseCostEntity.StrPurchaseCostTypeId ->
        ''' CurrencyEntity.StrCurrencyId
        ''' </summary>
        Public Overridable ReadOnly Property CurrencyCollectionViaPurchaseCost() As CurrencyCollection
            Get
                Return GetMultiCurrencyCollectionViaPurchaseCost(False)
            End Get
        End Property

        <Browsable(False)> _
        Public Property AlwaysFetchCurrencyCollectionViaPurchaseCost() As Boolean
            Get
                Return _alwaysFetchCurrencyCollectionViaPurchaseCost
            End Get
            Set(ByVal value As Boolean)
                _alwaysFetchCurrencyCollectionViaPurchaseCost = value
            End Set
        End Property

        <Browsable(False)> _
        Public Property AlreadyFetchedCurrencyCollectionViaPurchaseCost() As Boolean
            Get
                Return _alreadyFetchedCurrencyCollectionViaPurchaseCost
            End Get
            Set(ByVal value As Boolean)
                If _alreadyFetchedCurrencyCollectionViaPurchaseCost AndAlso Not value AndAlso (_currencyCollectionViaPurchaseCost IsNot Nothing) Then
                    _currencyCollectionViaPurchaseCost.Clear()
                End If
                _alreadyFetchedCurrencyCollectionViaPurchaseCost = value
            End Set
        End Property

        ''' <summary> Gets the related entities of type 'PurchaseEntity' which are related to this entity via a recursive many:n relation using the following relations:
        ''' PurchaseCostTypeEntity.StrPurchaseCostTypeId ->
        ''' PurchaseCostEntity.StrPurchaseCostTypeId ->
        ''' PurchaseEntity.StrPurchaseId
        ''' </summary>
        Public Overridable ReadOnly Property PurchaseCollectionViaPurchaseCost() As PurchaseCollection
            Get
                Return GetMultiPurchaseCollectionViaPurchaseCost(False)
            End Get
        End Property

        <Browsable(False)> _
        Public Property AlwaysFetchPurchaseCollectionViaPurchaseCost() As Boolean
            Get
                Return _alwaysFetchPurchaseCollectionViaPurchaseCost
            End Get
            Set(ByVal value As Boolean)
                _alwaysFetchPurchaseCollectionViaPurchaseCost = value
            End Set
        End Property

        <Browsable(False)> _
        Public Property AlreadyFetchedPurchaseCollectionViaPurchaseCost() As Boolean
            Get
                Return _alreadyFetchedPurchaseCollectionViaPurchaseCost
            End Get
            Set(ByVal value As Boolean)
                If _alreadyFetchedPurchaseCollectionViaPurchaseCost AndAlso Not value AndAlso (_purchaseCollectionViaPurchaseCost IsNot Nothing) Then
                    _purchaseCollectionViaPurchaseCost.Clear()
                End If
                _alreadyFetchedPurchaseCollectionViaPurchaseCost = value
            End Set
        End Property

        ''' <summary> Gets the related entities of type 'VendorEntity' which are related to this entity via a recursive many:n relation using the following relations:
        ''' PurchaseCostTypeEntity.StrPurchaseCostTypeId ->
        ''' PurchaseCostEntity.StrPurchaseCostTypeId ->
        ''' VendorEntity.StrVendorId
        ''' </summary>
        Public Overridable ReadOnly Property VendorCollectionViaPurchaseCost() As VendorCollection
            Get
                Return GetMultiVendorCollectionViaPurchaseCost(False)
            End Get
        End Property

        <Browsable(False)> _
        Public Property AlwaysFetchVendorCollectionViaPurchaseCost() As Boolean
            Get
                Return _alwaysFetchVendorCollectionViaPurchaseCost
            End Get
            Set(ByVal value As Boolean)
                _alwaysFetchVendorCollectionViaPurchaseCost = value
            End Set
        End Property

        <Browsable(False)> _
        Public Property AlreadyFetchedVendorCollectionViaPurchaseCost() As Boolean
            Get
                Return _alreadyFetchedVendorCollectionViaPurchaseCost
            End Get
            Set(ByVal value As Boolean)
                If _alreadyFetchedVendorCollectionViaPurchaseCost AndAlso Not value AndAlso (_vendorCollectionViaPurchaseCost IsNot Nothing) Then
                    _vendorCollectionViaPurchaseCost.Clear()
                End If
                _alreadyFetchedVendorCollectionViaPurchaseCost = value
            End Set
        End Property

        ''' <summary> Gets / sets related entity of type 'AccountEntity' which has to be set using a fetch action earlier. If no related entity is set for this property, Nothing is returned. </summary>
        <Browsable(False)> _
        Public Overridable Property Account() As AccountEntity
            Get
                ' This may query the database. With the default settings it returns an empty
                ' AccountEntity, not Nothing, when no account is found.
                Return GetSingleAccount(False)
            End Get
            Set
                ' During deserialization the related account may not be fully rebuilt yet, so the
                ' reference is wired directly. Otherwise the change goes through the
                ' AccountEntity's own SetRelatedEntity or UnsetRelatedEntity using the name
                ' "PurchaseCostType".
                If IsDeserializing Then
                    SetupSyncAccount(value)
                Else
                    ' Assigning Nothing when no account is held does nothing. Assigning the
                    ' instance already held is also skipped at the check below.
                    If value Is Nothing Then
                        If _account IsNot Nothing Then
                            ' The current account is asked to release this entity under
                            ' "PurchaseCostType", and that unsets the relation from its side.
                            _account.UnsetRelatedEntity(Me, "PurchaseCostType")
                        End If
                    Else
                        If _account IsNot value Then
                            ' The new account is asked to take this entity under
                            ' "PurchaseCostType". The relation is then set up from that side
                            ' rather than by assigning the field here.
                            value.SetRelatedEntity(Me, "PurchaseCostType")
                        End If
                    End If
                End If
            End Set
        End Property

        <Browsable(False)> _
        Public Property AlwaysFetchAccount() As Boolean
            Get
                Return _alwaysFetchAccount
            End Get
            Set(ByVal value As Boolean)
                _alwaysFetchAccount = value
            End Set
        End Property

        <Browsable(False)> _
        Public Property AlreadyFetchedAccount() As Boolean
            Get
                Return _alreadyFetchedAccount
            End Get
            Set(ByVal value As Boolean)
                ' Clearing the flag drops the cached account reference, so the next read fetches
                ' it again by StrAccountId.
                If _alreadyFetchedAccount AndAlso Not value Then
                    _account = Nothing
                End If
                _alreadyFetchedAccount = value
            End Set
        End Property

        ''' <summary>
        ''' Gets / sets a value which will determine the behavior the property getter GetSingleAccount() will exhibit when the related entity isn't available in memory and has to be fetched.<br/>
        ''' Default: true, meaning that GetSingleAccount() will return a new, empty entity of the type "AccountEntity" when the related entity isn't found in memory or in the database.
        ''' </summary>
        <Browsable(False)> _
        Public Property AccountReturnsNewIfNotFound() As Boolean
            Get
                Return _accountReturnsNewIfNotFound
            End Get
            Set(ByVal value As Boolean)
                _accountReturnsNewIfNotFound = value
            End Set
        End Property


        <System.Xml.Serialization.XmlIgnoreAttribute(), Browsable(False)> _
        Protected Overrides Readonly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
            Get
                Return InheritanceHierarchyType.None
            End Get
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute(), Browsable(False)> _
        Protected Overrides Readonly Property LLBLGenProIsSubType() As Boolean
            Get
                Return False
            End Get
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute(), Browsable(False)> _
        Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
            Get
                ' The value identifies this entity type to the factories and the prefetch path
                ' elements above, which use the same EntityType member.
                Return CInt(EntityType.PurchaseCostTypeEntity)
            End Get
        End Property
#End Region

    End Class
End Namespace
