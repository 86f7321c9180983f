' The program keeps its state in modules (MainPath, pSettings, the tables), so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
