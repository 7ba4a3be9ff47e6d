#!/usr/bin/env bash
# Crea los datos de prueba en la carpeta dada: la carpeta de un programa llamador con módulos
# instalados (llamador/) y los paquetes de los módulos (ftp/ y su copia en red/), tal como los
# describe stubs/DistribucionSrv/Datos.xml. Utilidades.zip falta en ftp/ a propósito y está en
# red/; web/ tiene el paquete que solo se sirve por HTTP; Grande.zip tarda en descargarse.
set -euo pipefail
DESTINO=$1
VBC=$(ls -d /usr/share/dotnet/sdk/*/Roslyn/bincore/vbc.dll | tail -1)
M=/usr/lib/mono/4.5
TMP=$(mktemp -d)
# compila NOMBRE VERSION SALIDA: una biblioteca o un ejecutable con esa versión de archivo.
compila() {
  local tipo=library; [[ $3 == *.exe ]] && tipo=exe
  { echo "<Assembly: System.Reflection.AssemblyFileVersion(\"$2.0.0\")>"
    echo "<Assembly: System.Reflection.AssemblyVersion(\"$2.0.0\")>"
    if [[ $tipo == exe ]]; then cat "$(dirname "$0")/Prueba.vb"; else echo "Public Class $1 : End Class"; fi
  } > "$TMP/$1.vb"
  mkdir -p "$(dirname "$3")"
  dotnet "$VBC" -nologo -noconfig -target:$tipo -out:"$3" -nostdlib -define:_MYTYPE=\"Empty\" \
    -r:$M/mscorlib.dll -r:$M/System.dll -vbruntime:$M/Microsoft.VisualBasic.dll -imports:Microsoft.VisualBasic "$TMP/$1.vb" >/dev/null
}
# empaqueta PAQUETE ARCHIVO...: un ZIP con los archivos dados, sin carpetas.
empaqueta() { local zip=$1; shift; (cd "$TMP/p" && python3 -m zipfile -c "$DESTINO/ftp/$zip" "$@"); }
rm -rf "$DESTINO/llamador" "$DESTINO/ftp" "$DESTINO/red" "$DESTINO/web" "$DESTINO/copias"; mkdir -p "$DESTINO/ftp" "$DESTINO/red" "$DESTINO/web" "$TMP/p"
compila Prueba 2.1 "$DESTINO/llamador/Prueba.exe"
compila Informes 2.0 "$DESTINO/llamador/Modulos/Informes.dll"
compila Contabilidad 2.5 "$DESTINO/llamador/Modulos/Contabilidad.dll"
compila Utilidades 1.1 "$DESTINO/llamador/Modulos/Utilidades.dll"
cp "$DESTINO/llamador/Prueba.exe" "$TMP/p/"; empaqueta Prueba.zip Prueba.exe
cp "$DESTINO/llamador/Modulos/Informes.dll" "$TMP/p/"; empaqueta Informes_2_0.zip Informes.dll
compila Informes 2.3 "$TMP/p/Informes.dll"; empaqueta Informes.zip Informes.dll
compila Informes 2.4 "$TMP/p/Informes.dll"; empaqueta Informes_beta.zip Informes.dll
compila Contabilidad 3.0 "$TMP/p/Contabilidad.dll"; empaqueta Contabilidad.zip Contabilidad.dll
printf '<Listados>\n  <Version><Principal>1</Principal><Secundaria>2</Secundaria></Version>\n</Listados>\n' > "$TMP/p/Listados.xml"
empaqueta Listados.zip Listados.xml
cp "$DESTINO"/ftp/* "$DESTINO/red/"
cp "$DESTINO/llamador/Modulos/Utilidades.dll" "$TMP/p/"; empaqueta Utilidades.zip Utilidades.dll; mv "$DESTINO/ftp/Utilidades.zip" "$DESTINO/red/"
cp "$DESTINO/ftp/Informes.zip" "$DESTINO/web/InformesWeb.zip"
# El paquete del propio actualizador: un programa que, al ejecutarse, lo anota (Prueba.vb).
cp "$DESTINO/llamador/Prueba.exe" "$DESTINO/ftp/Actualizador.exe"
python3 -c "import os; open('$TMP/p/Grande.dll', 'wb').write(os.urandom(3000000))"; empaqueta Grande.zip Grande.dll
rm -rf "$TMP"
