#!/usr/bin/env bash
# Compila y ejecuta todas las pruebas con Mono, bajo Xvfb, con los sustitutos en marcha.
set -euo pipefail
RAIZ=$(cd "$(dirname "$0")/.." && pwd)
bash "$RAIZ/stubs/arranca.sh" --pruebas
dotnet build "$RAIZ/tests/Actualizacion.Tests/Actualizacion.Tests.vbproj" -v q -nologo
CONSOLA=$(ls -d ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
SALIDA=$(mktemp)
set +e
MONO_IOMAP=all xvfb-run -a -s "-screen 0 1280x1024x24" mono "$CONSOLA" \
  "$RAIZ/tests/Actualizacion.Tests/bin/Debug/net48/Actualizacion.Tests.exe" -noshadow "$@" 2>&1 | tee "$SALIDA"
RC=${PIPESTATUS[0]}
set -e
# Resumen: "Total: N, Errors: E, Failed: F, Skipped: S"
read -r TOTAL ERRORES FALLOS OMITIDAS < <(grep -o "Total: [0-9]*, Errors: [0-9]*, Failed: [0-9]*, Skipped: [0-9]*" "$SALIDA" | tr -dc '0-9 ' | xargs) || true
rm -f "$SALIDA"
if [[ -z ${TOTAL:-} ]]; then echo "0 passed, 1 failed"; exit 1; fi
echo "$((TOTAL - FALLOS - OMITIDAS)) passed, $((FALLOS + ERRORES)) failed"
[[ $RC -eq 0 && $FALLOS -eq 0 && $ERRORES -eq 0 ]]
