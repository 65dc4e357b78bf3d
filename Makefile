# Builds the program, the native stand-ins and the tests, and runs the tests under Mono and Xvfb.
OUT := 001_lorvanex/src/bin/Debug/net48
TESTOUT := 001_lorvanex/tests/bin/Debug/net48
RUNNER = $(shell dotnet nuget locals global-packages -l | sed "s/^global-packages: //")xunit.runner.console/2.9.3/tools/net452

.PHONY: build test start
build:
	dotnet build -nologo -v q -clp:ErrorsOnly 001_lorvanex/tests/lorvanex.Tests.vbproj
	for s in $(wildcard stubs/*.c); do n=$$(basename $$s .c); \
	  gcc -shared -fPIC -O2 -o $(OUT)/lib$$n.so $$s && cp $(OUT)/lib$$n.so $(TESTOUT)/; done

# StartTests run in a process of their own: the start's Application.Exit ends every later dialog.
# The first runner names each test as it starts and ends, so a test that never ends is named at the end.
# The runner runs from the tests' folder, so Application.StartupPath is that folder (with its System/),
# as it is the program's own folder when the program runs.
test: build
	cp $(RUNNER)/xunit.console.exe* $(RUNNER)/xunit.runner.*.dll $(TESTOUT)/
	MONO_IOMAP=all timeout 1200 xvfb-run -a mono $(TESTOUT)/xunit.console.exe $(TESTOUT)/lorvanex.Tests.dll -parallel none -noshadow -verbose -noclass lorvanex.Tests.StartTests > test-output.txt 2>&1; \
	MONO_IOMAP=all timeout 600 xvfb-run -a mono $(TESTOUT)/xunit.console.exe $(TESTOUT)/lorvanex.Tests.dll -noshadow -class lorvanex.Tests.StartTests >> test-output.txt 2>&1; \
	cat test-output.txt; \
	python3 -c "import re,sys; t=open('test-output.txt').read(); m=re.findall(r'Total: (\d+), Errors: (\d+), Failed: (\d+), Skipped: (\d+)', t); \
	tot=sum(int(x[0]) for x in m); err=sum(int(x[1]) for x in m); f=sum(int(x[2]) for x in m); s=sum(int(x[3]) for x in m); \
	done=set(re.findall(r'(\S+) \[FINISHED\]', t)); [print('did not finish: ' + x) for x in re.findall(r'(\S+) \[STARTING\]', t) if x not in done]; \
	print(f'{tot-f-s} passed, {f+err} failed, {s} skipped'); sys.exit(1 if (f+err or len(m) < 2) else 0)"

start: build
	MONO_IOMAP=all mono $(OUT)/lorvanex.exe
