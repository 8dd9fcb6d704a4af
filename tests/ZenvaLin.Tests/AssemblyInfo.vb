' XpoDefault and the forms' default instances are global to the process: the test classes run one after another.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>
