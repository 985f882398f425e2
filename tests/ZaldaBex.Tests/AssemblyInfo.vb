' The forms share default instances and the registry, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
