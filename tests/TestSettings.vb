' The programs share one data engine (ClsPub_DataFile) and show forms: tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
