# make test: builds the program, the stand-ins and the tests, and runs the tests under Xvfb.
SHELL = /bin/bash
# make avvia: starts the program with the stand-in instrument and update server under $DISPLAY.
ESEGUI = LD_PRELOAD=$(CURDIR)/stubs/modem.so MONO_IOMAP=all mono
STRUMENTO = mono stubs/Strumento/bin/Debug/net48/Strumento.exe
REGISTRI = 0=14592 2=40968 99=16712 100=0

build:
	gcc -shared -fPIC -o stubs/modem.so stubs/modem.c -ldl
	dotnet build tests

test: build
	Xvfb :97 & $(STRUMENTO) /dev/ttyUSB9 $(REGISTRI) & trap 'kill $$(jobs -p)' EXIT; sleep 2; \
	DISPLAY=:97 $(ESEGUI) $(HOME)/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe tests/bin/Debug/net48/EasyK111.Tests.dll -parallel none

avvia: build
	python3 -m http.server 8000 --bind 127.0.0.1 -d stubs/aggiornamento & $(STRUMENTO) /dev/ttyUSB0 $(REGISTRI) & \
	trap 'kill $$(jobs -p)' EXIT; sleep 2; $(ESEGUI) src/bin/Debug/net48/EasyK111.exe
