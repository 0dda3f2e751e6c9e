Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses

Namespace EntityClasses
    Partial Public MustInherit Class AccountEntityBase
        Inherits LORLETO.MelvoLor.DAL.EntityClasses.CommonEntityBase


#Region " Class Member Declarations "
        ''' <summary>
        ''' WithEvents lets Handles clauses bind to events of whatever object the field holds.
        ''' Assigning a new object moves those handlers to it.
        ''' </summary>
        Private WithEvents _currencyCollectionViaReceiptVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
        Private WithEvents _currencyCollectionViaPaymentVoucher As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
        Private WithEvents _employeeDepartmentCollectionViaEmployee As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDepartmentCollection
        ''' <summary>
        ''' Each underscore variant is a separate field holding its own collection. The fields are
        ''' not interchangeable.
        ''' </summary>
        Private WithEvents _employeeDepartmentCollectionViaEmployee___ As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDepartmentCollection
        Private WithEvents _employeeDepartmentCollectionViaEmployee__ As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDepartmentCollection
        Private WithEvents _employeeDepartmentCollectionViaEmployee_ As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDepartmentCollection
        Private WithEvents _employeeDepartmentCollectionViaEmployee____ As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeDepartmentCollection
        Private WithEvents _employeeJobTitleCollectionViaEmployee_ As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeJobTitleCollection
        Private WithEvents _employeeJobTitleCollectionViaEmployee As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeJobTitleCollection
        Private WithEvents _employeeJobTitleCollectionViaEmployee__ As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeJobTitleCollection
        Private WithEvents _employeeJobTitleCollectionViaEmployee____ As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeJobTitleCollection
        Private WithEvents _employeeJobTitleCollectionViaEmployee___ As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeJobTitleCollection
        Private WithEvents _employeeNationalityCollectionViaEmployee As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeNationalityCollection
        Private WithEvents _employeeNationalityCollectionViaEmployee_ As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeNationalityCollection
        Private WithEvents _employeeNationalityCollectionViaEmployee__ As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeNationalityCollection
        Private WithEvents _employeeNationalityCollectionViaEmployee____ As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeNationalityCollection
        Private WithEvents _employeeNationalityCollectionViaEmployee___ As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeNationalityCollection
        Private WithEvents _journalCollectionViaJournalDetail As LORLETO.MelvoLor.DAL.CollectionClasses.JournalCollection
        Private WithEvents _paymentVoucherCollectionViaPaymentVoucherDetail As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentVoucherCollection
        Private WithEvents _receiptVoucherCollectionViaReceiptVoucherDetail As LORLETO.MelvoLor.DAL.CollectionClasses.ReceiptVoucherCollection
        Private WithEvents _finalAccount As FinalAccountEntity
#End Region ' Class Member Declarations


#Region " Class Constructors "

        ''' <summary> CTor</summary>
        Shared Sub New()
            ' A Shared Sub New runs once per type, before the first instance is built or a shared
            ' member is used, so these hashtables exist before any instance constructor runs.
            SetupCustomPropertyHashtables()
        End Sub


        ''' <summary>
        ''' CTor. Initializes a new instance of the <see cref="AccountEntityBase"/> class. Using this constructor will create an entity with default values. 
        ''' </summary>
        Public Sub New()
            ' Without a key there is nothing to fetch, so only the empty initialisation runs.
            InitClassEmpty(Nothing)
        End Sub

        ''' <summary>
        ''' CTor. Initializes a new instance of the <see cref="AccountEntityBase"/> class and fetches the entity with the given primary key.
        ''' </summary>
        ''' <param name="strAccountId">Primary key value to use for this object</param>
        Public Sub New(ByVal strAccountId As String)
            ' Arguments go in the order key, validator, prefetch path, as the two overloads below
            ' show. This overload passes neither a validator nor a prefetch path.
            InitClassFetch(strAccountId, Nothing, Nothing)
        End Sub

        ''' <summary>
        ''' CTor. Initializes a new instance of the <see cref="AccountEntityBase"/> class and fetches the entity with the given primary key.
        ''' </summary>
        ''' <param name="strAccountId">Primary key value to use for this object</param>
        ''' <param name="prefetchPathToUse">Prefetch path to use with the fetch action.</param>
        Public Sub New(ByVal strAccountId As String, ByVal prefetchPathToUse As IPrefetchPath)
            ' A bare Nothing as the second argument fits both this overload and the IValidator
            ' one, so the call is ambiguous. Pass a typed variable or use the one-argument
            ' constructor.
            InitClassFetch(strAccountId, Nothing, prefetchPathToUse)
        End Sub

        ''' <summary>
        ''' CTor. Initializes a new instance of the <see cref="AccountEntityBase"/> class and fetches the entity with the given primary key.
        ''' </summary>
        ''' <param name="strAccountId">Primary key value to use for this object</param>
        ''' <param name="validator">The custom validator object for this AccountEntity</param>
        Public Sub New(ByVal strAccountId As String, ByVal validator As IValidator)
            ' This overload passes no prefetch path, so only the data given by the key is fetched,
            ' with no related data loaded alongside it.
            InitClassFetch(strAccountId, validator, Nothing)
        End Sub


#End Region

    End Class
End Namespace
