# Lays out the stand-ins for the front-end client and Windows under the folder given, then
# exports what TweakGUI needs to find them. Source it: source stubs/standins.sh FOLDER
#   FOLDER/SapDest/SapGui  the client's installation: themes (copied from stubs/SapGui once, so
#                          font changes stay) and sapfront.dll (built from stubs/sapfront)
#   FOLDER/registry        MONO_REGISTRY_PATH: HKLM SOFTWARE\SAP\SAP Shared, SapDestDir
#   FOLDER/lib             libuser32.so (stubs/user32.c), on LD_LIBRARY_PATH
#   FOLDER/windows.txt     USER32_WINDOWS: open client windows (stubs/client-session.sh)
#   FOLDER/messages.log    USER32_MESSAGES: messages the program posts
#   FOLDER/installcheck.log  INSTALLCHECK_LOG: a line each time the installation check starts
# The installation-check tool (install-check.sh) goes to /SAP/SapSetup/setup/NwCheckWorkstation.exe
# when this may write there: Mono's Program Files folder is "", so the program looks there.
# SystemRoot is stubs/Windows, MONO_IOMAP=all lets the program's backslash paths resolve.
standins_src=$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)
standins_dir=$(mkdir -p "$1" && cd "$1" && pwd)
mkdir -p "$standins_dir/SapDest/SapGui" "$standins_dir/lib" "$standins_dir/registry/LocalMachine/software/sap/sap shared"
cp -an "$standins_src/SapGui/." "$standins_dir/SapDest/SapGui/"
dotnet build "$standins_src/sapfront" -o "$standins_dir/SapDest/SapGui" -v q -nologo >/dev/null || return 1
gcc -shared -fPIC -O2 -o "$standins_dir/lib/libuser32.so" "$standins_src/user32.c" || return 1
cat > "$standins_dir/registry/LocalMachine/software/sap/sap shared/values.xml" <<XML
<values>
<value name="SapDestDir"
type="string">$standins_dir/SapDest</value>
</values>
XML
mkdir -p /SAP/SapSetup/setup 2>/dev/null &&
  cp "$standins_src/install-check.sh" /SAP/SapSetup/setup/NwCheckWorkstation.exe 2>/dev/null || true
touch "$standins_dir/windows.txt" "$standins_dir/messages.log" "$standins_dir/installcheck.log"
export MONO_REGISTRY_PATH="$standins_dir/registry"
export MONO_IOMAP=all
export SystemRoot="$standins_src/Windows"
export LD_LIBRARY_PATH="$standins_dir/lib${LD_LIBRARY_PATH:+:$LD_LIBRARY_PATH}"
export USER32_WINDOWS="$standins_dir/windows.txt"
export USER32_MESSAGES="$standins_dir/messages.log"
export INSTALLCHECK_LOG="$standins_dir/installcheck.log"
