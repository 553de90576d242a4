# `make test` builds the stand-ins in stubs/, the program and its tests, and runs the tests under Xvfb.
# `make run` starts the program with the stand-ins on LD_LIBRARY_PATH.
STUBS = $(patsubst %.c,%.so,$(subst stubs/,stubs/lib,$(wildcard stubs/*.c)))
XUNIT = $(or $(NUGET_PACKAGES),$(HOME)/.nuget/packages)/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe
export LD_LIBRARY_PATH = $(CURDIR)/stubs

stubs/lib%.so: stubs/%.c
	gcc -shared -fPIC -o $@ $<

test: $(STUBS)
	dotnet build src
	dotnet build tests
	xvfb-run -a -s "-noreset -screen 0 1280x1024x24" mono $(XUNIT) tests/bin/Debug/net48/SlaveMouseDemo.Tests.dll

run: $(STUBS)
	dotnet build src
	mono src/bin/Debug/net48/SlaveMouseDemo.exe
