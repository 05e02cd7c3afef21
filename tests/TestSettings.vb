' The tests drive Windows Forms controls and dialogs, which share one message loop: run them one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
