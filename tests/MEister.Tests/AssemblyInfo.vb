' The parts keep their state in shared modules (settings, registry values, one connection) and
' show forms: the tests run one at a time.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>
' They share one database and one set of windows, so they run in one fixed order (by name), the
' same wherever the test assembly lies.
<Assembly: Xunit.TestCollectionOrderer("MEister.Tests.ByNameOrderer", "MEister.Tests")>
<Assembly: Xunit.TestCaseOrderer("MEister.Tests.ByNameOrderer", "MEister.Tests")>

Public Class ByNameOrderer
    Implements Xunit.ITestCollectionOrderer, Xunit.Sdk.ITestCaseOrderer

    Public Function OrderTestCollections(collections As IEnumerable(Of Xunit.Abstractions.ITestCollection)) As IEnumerable(Of Xunit.Abstractions.ITestCollection) Implements Xunit.ITestCollectionOrderer.OrderTestCollections
        Return collections.OrderBy(Function(c) c.DisplayName, StringComparer.Ordinal)
    End Function

    Public Function OrderTestCases(Of T As Xunit.Abstractions.ITestCase)(testCases As IEnumerable(Of T)) As IEnumerable(Of T) Implements Xunit.Sdk.ITestCaseOrderer.OrderTestCases
        Return testCases.OrderBy(Function(c) c.DisplayName, StringComparer.Ordinal)
    End Function
End Class
