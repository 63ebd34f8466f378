' The program's windows share Main's Shared design and one UI, so tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
