# Build, test and start Strainbook (see README.md).
DB ?= $(CURDIR)/strainbook.db
EXE = src/bin/Debug/net48/Strainbook.exe
TESTS = tests/Strainbook.Tests/bin/Debug/net48/Strainbook.Tests.dll
PACKAGES = $(shell dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
export MONO_IOMAP = all

.PHONY: build test run
build:
	dotnet build tests/Strainbook.Tests

test: build
	xvfb-run -a -s "-screen 0 1280x1024x24" mono $(PACKAGES)xunit.runner.console/2.9.3/tools/net48/xunit.console.exe $(TESTS)

run:
	dotnet build src
	test -f "$(DB)" || sqlite3 "$(DB)" < src/strainbook.sql
	STRAINBOOK_DB="$(DB)" mono $(EXE)
