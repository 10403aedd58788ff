' Every test changes the working directory and runs forms on one message loop.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
