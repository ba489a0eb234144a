' Each test changes the current folder, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
