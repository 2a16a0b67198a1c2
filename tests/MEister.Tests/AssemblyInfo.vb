' The parts keep their state in shared modules (settings, registry values, one connection) and
' show forms: the tests run one at a time.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>
