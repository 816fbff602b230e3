' Forms share the program's module state, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
